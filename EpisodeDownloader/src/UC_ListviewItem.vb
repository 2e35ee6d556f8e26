' A selectable row control for a custom list, showing a file's name, size and duration plus a
' status icon. Setting Filename_Full, VideoSize, Duration or Status stores the value and refreshes
' the matching label or picture at once. ProgressMax, ProgressValue and Seconds only store
' numbers. A click on the control or on any child label or picture toggles Selected, which
' repaints the colours, then raises SelectedChanged. A double-click anywhere on the row raises
' MyDoubleClick.
Imports System.ComponentModel
<DefaultEvent("SelectedChanged")> _
Public Class UC_ListviewItem
    ''' <summary>
    ''' Summary /描述 Selected 选中
    ''' </summary>
    Event SelectedChanged(ByVal ListViewItem As UC_ListviewItem)
    Event MyDoubleClick(ByVal ListViewItem As UC_ListviewItem)
    Event ProgressbarValueChanged(ByVal value As Integer)

    <Description("FileName Full 文件完整路径")> _
    Public Property Filename_Full() As String
        Get
            Return _filename_full
        End Get
        Set(ByVal obj As String)

            ' The path is trimmed before it is stored, so Filename_Full returns the trimmed text.
            ' GetFileName keeps what follows the last directory separator, so "C:\v\a.mp4 " gives
            ' "a.mp4". A Nothing value throws on Trim before any field changes.
            _filename_full = obj.Trim
            _filename_safe = System.IO.Path.GetFileName(_filename_full)
            lblFilename.Text = _filename_safe
        End Set
    End Property
    Private _filename_full As String

    ''' <summary>
    ''' There is no setter; the value is only derived inside the Filename_Full setter, so it always
    ''' matches the last path set there.
    ''' </summary>
    <Description("FileName Safe 文件名,含扩展名.(只读)")> _
    Public ReadOnly Property Filename_Safe() As String
        Get
            Return _filename_safe
        End Get
    End Property
    Private _filename_safe As String

    <Description("Video Size,文件大小")> _
    Public Property VideoSize() As Long
        Get
            Return _size
        End Get
        Set(ByVal value As Long)
            _size = value
            ' The label shows the size formatted with 2 as the second argument, while the raw byte
            ' count stays in _size for the getter.
            lblSize.Text = FormatSizeFromByte(_size, 2)
        End Set
    End Property
    Private _size As Long

    <Description("Duration 文件时长")> _
    Public Property Duration() As String
        Get
            Return _duration
        End Get
        Set(ByVal value As String)
            _duration = value
            ' Duration is held as a string but converted with CInt for display. A non-numeric
            ' value makes CInt throw after _duration has already been stored, leaving the label
            ' unchanged.
            lblDuration.Text = FormatTimeFromSecondsToHHMMSS(CInt(_duration))
        End Set
    End Property
    Private _duration As String
    Public Property Seconds() As Integer
        Get
            Return _seconds
        End Get
        Set(ByVal value As Integer)
            _seconds = value
        End Set
    End Property
    Private _seconds As Integer = 0

    <Description("ProgressMax 进度条最大值")> _
    Public Property ProgressMax() As Integer
        Get
            Return _progress_max
        End Get
        Set(ByVal value As Integer)
            _progress_max = value
        End Set
    End Property
    Private _progress_max As Integer

    <Description("ProgressValue 进度条值")> _
    Public Property ProgressValue() As Integer
        Get
            Return _progress_value
        End Get
        Set(ByVal value As Integer)
            _progress_value = value
        End Set
    End Property
    Private _progress_value As Integer

    <Description("Status 转换状态")> _
    Public Property Status() As ConvertStatus
        Get
            Return _status
        End Get
        Set(ByVal value As ConvertStatus)
            _status = value

            ' Only the four listed statuses change the icon; any other ConvertStatus value keeps
            ' whatever image was shown before.
            Select Case _status
                Case ConvertStatus.Complete
                    picStatus.Image = My.Resources.complete2
                Case ConvertStatus.Converting
                    picStatus.Image = My.Resources.convert2
                Case ConvertStatus.ErrorConvert
                    picStatus.Image = My.Resources.errordownload
                Case ConvertStatus.StopConvert
                    picStatus.Image = My.Resources.pause2
            End Select
        End Set
    End Property
    Private _status As ConvertStatus = ConvertStatus.StopConvert

    <Description("是否处于选中状态")> _
    Public Property Selected() As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal value As Boolean)
            ' Exceptions raised while repainting are discarded, so the new _selected value stands
            ' even if a colour change fails part way.
            Try
                _selected = value
                If _selected Then
                    Dim mycolor As Color = Color.FromArgb(242, 128, 64)
                    lblFilename.ForeColor = mycolor
                    lblSize.ForeColor = mycolor
                    lblDuration.ForeColor = mycolor
                    Dim selectedBack As Color = Color.FromArgb(34, 34, 34)
                    Me.BackColor = selectedBack
                    ' Selecting records this instance in Convert_SelectedItem; deselecting leaves
                    ' that variable as it was.
                    Convert_SelectedItem = Me
                Else
                    Dim mycolor As Color = Color.FromArgb(200, 200, 200)
                    lblFilename.ForeColor = mycolor
                    lblSize.ForeColor = mycolor
                    lblDuration.ForeColor = mycolor

                    ' A deselected row falls back to NormalColor, so a custom normal colour set
                    ' earlier survives a select and deselect round trip.
                    Me.BackColor = Me.NormalColor
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property
    Private _selected As Boolean = False

    Public Property NormalColor() As Color
        Get
            Return _color_normal
        End Get
        Set(ByVal value As Color)
            _color_normal = value
            ' Setting NormalColor repaints at once even while the row is selected, replacing the
            ' dark selected background until Selected is set again.
            Me.BackColor = _color_normal
        End Set
    End Property
    Private _color_normal As Color = Color.FromArgb(18, 18, 18)

    Public ConvertParmID As Integer = 0

    Private _lastProgressValue As Integer = 0
    Private _currentProgressvalue As Integer = 0

    Private Sub MyMouseEnter()
    End Sub

    Private Sub MyMouseLeave()
    End Sub
    Private Sub MyMouseDown()
        ' Each click flips the state, so clicking a selected row deselects it. SelectedChanged is
        ' raised in both cases, after the colours have been updated.
        If Selected = False Then
            Selected = True
        Else
            Selected = False
        End If

        RaiseEvent SelectedChanged(Me)
    End Sub

    ''' <summary>
    ''' One handler is attached to the control and all four children, so a double-click on any part
    ''' of the row counts as a row double-click.
    ''' </summary>
    Private Sub UC_ListviewItem_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick, picStatus.DoubleClick, lblFilename.DoubleClick, lblSize.DoubleClick, lblDuration.DoubleClick
        RaiseEvent MyDoubleClick(Me)
    End Sub

    ''' <summary>
    ''' Click, not MouseDown, on the control or any child drives the selection toggle.
    ''' </summary>
    Private Sub UC_ListviewItem_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDuration.Click, picStatus.Click, lblSize.Click, lblFilename.Click, Me.Click
        MyMouseDown()
    End Sub
End Class
