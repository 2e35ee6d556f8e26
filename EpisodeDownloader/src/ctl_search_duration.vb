' A drop-down control that lets the user pick one of four search-duration filters. A combo box
' holds the choices, a label shows the current one, and clicking the label or the button toggles
' the list open or shut. Choosing an item copies its text to the label, stores its index as the
' duration and raises SelectedIndexChanged. Setting VideoDuration goes through the same path by
' changing the combo index. Mouse enter and leave and the list closing switch the background color
' and button icon, and _leaved keeps the highlight on while the list is open.
Imports System.ComponentModel

''' <summary>
''' Makes SelectedIndexChanged the event the designer wires up when the control is double-clicked.
''' </summary>
<DefaultEvent("SelectedIndexChanged")>
Public Class ctl_search_duration

#Region "VARIABLES"

    ' colors
    Private okColor As Color = Color.FromArgb(13, 50, 1)
    Private errorColor As Color = Color.FromArgb(45, 13, 2)
    Private unknowColor As Color = Color.FromArgb(39, 39, 39)
    ' icon
    Private okList As Image = My.Resources.b
    Private errorList As Image = My.Resources.a
    Private unkonwList As Image = My.Resources.c

    ' source name
    Private SourceName() As String =
                    {
                    "Any duration",
                    "Short (0–4 min)",
                    "Medium (4–20 min)",
                    "Long (20+ min)"
                    }

    ' video duration
    Private _VideoDuration As GarvoVia.SearchVideoDuration = 0

    ' mouse leave
    Private _leaved As Boolean = True


#End Region

#Region "EVENTS"
    ''' <summary>
    ''' The duration passed out is the combo index, so item order must match the enum values.
    ''' </summary>
    Public Event SelectedIndexChanged(sender As ctl_search_duration, duration As GarvoVia.SearchVideoDuration)
#End Region

#Region "CHANGE LANGUAGE"
    ''' <summary>
    ''' Item texts are overwritten in place, which relies on the constructor having added four items
    ''' in SourceName order. The label is set here because replacing item text leaves SelectedIndex
    ''' unchanged, so the selection handler does not run. With no selection (-1) the label keeps its
    ''' text.
    ''' </summary>
    Public Sub ChangeLanguageText()
        With cmbSource
            .Items(0) = Lang.searchDurationAny
            .Items(1) = Lang.searchDurationShort
            .Items(2) = Lang.searchDurationMedium
            .Items(3) = Lang.searchDurationLong

            If .SelectedIndex = 0 Then
                lblTitle.Text = Lang.searchDurationAny
            End If

            If .SelectedIndex = 1 Then
                lblTitle.Text = Lang.searchDurationShort
            End If

            If .SelectedIndex = 2 Then
                lblTitle.Text = Lang.searchDurationMedium
            End If

            If .SelectedIndex = 3 Then
                lblTitle.Text = Lang.searchDurationLong
            End If
        End With
    End Sub
#End Region

#Region "TEXT ALIGN"
    Public Property TextAlign As System.Drawing.ContentAlignment
        Get
            Return lblTitle.TextAlign
        End Get
        Set(value As System.Drawing.ContentAlignment)
            lblTitle.TextAlign = value
            ' MiddleLeft gets 3 pixels of left padding so the text clears the edge; every other
            ' alignment gets none.
            If value = ContentAlignment.MiddleLeft Then
                lblTitle.Padding = New Padding(3, 0, 0, 0)
            Else
                lblTitle.Padding = New Padding(0)
            End If
        End Set
    End Property
#End Region

#Region "CONSTRUCTOR"
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        With cmbSource
            ' 设置高为20
            .AutoSize = False
            ' ItemHeight only takes effect with AutoSize off, which gives 20-pixel rows.
            .ItemHeight = 20
            ' 清空
            .Items.Clear()
            ' 加入资料
            For i As Int16 = 0 To UBound(SourceName)
                .Items.Add(SourceName(i))
            Next
        End With

        ' 初始为
        Me.BackColor = unknowColor
        ' The control starts in the same neutral look it returns to when the list closes.
        btnList.Image = unkonwList
    End Sub
#End Region

#Region "ITEMS"
    ''' <summary>
    ''' This is the live collection, so callers who edit it also change which index maps to which
    ''' duration.
    ''' </summary>
    Public ReadOnly Property Items As System.Windows.Forms.ComboBox.ObjectCollection
        Get
            Return cmbSource.Items
        End Get
    End Property
#End Region

#Region "VIDEO DURATION"
    Public Property VideoDuration As GarvoVia.SearchVideoDuration
        Get
            Return _VideoDuration
        End Get
        Set(value As GarvoVia.SearchVideoDuration)
            ' A value past the last index, for example 4 with four items, is ignored and state is
            ' left as it was. Otherwise setting SelectedIndex fires the handler, which stores the
            ' value again and raises the event.
            If value > cmbSource.Items.Count - 1 Then
                Exit Property
            End If
            _VideoDuration = value
            cmbSource.SelectedIndex = value
        End Set
    End Property
#End Region

#Region "SELECT INDEX CHANGE"
    ''' <summary>
    ''' This also runs for changes made in code, such as from the VideoDuration setter, so listeners
    ''' see those too.
    ''' </summary>
    Private Sub cmbSource_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSource.SelectedIndexChanged
        ' set text
        lblTitle.Text = cmbSource.Text.Trim

        ' set video duration
        _VideoDuration = cmbSource.SelectedIndex
        ' event
        RaiseEvent SelectedIndexChanged(Me, _VideoDuration)
    End Sub
#End Region

#Region "EXPAND"
    ''' <summary>
    ''' _leaved is cleared while the list is open so MouseLeave does not drop the highlight.
    ''' </summary>
    Private Sub Expand()
        With cmbSource
            If Not .DroppedDown Then
                .DroppedDown = True
                _leaved = False
            Else
                .DroppedDown = False
                _leaved = True
            End If
        End With
    End Sub
#End Region

#Region "EVENTS"
    Private Sub btnList_Click(sender As Object, e As System.EventArgs) Handles btnList.Click, lblTitle.Click
        Expand()
    End Sub

    ''' <summary>
    ''' Closing by any means, whether a pick, a click outside or the toggle, restores the neutral
    ''' look.
    ''' </summary>
    Private Sub cmbSource_DropDownClosed(sender As Object, e As System.EventArgs) Handles cmbSource.DropDownClosed
        _leaved = True
        btnList.Image = unkonwList
        Me.BackColor = unknowColor
    End Sub

    Private Sub lblTitle_MouseEnter(sender As Object, e As System.EventArgs) Handles lblTitle.MouseEnter, btnList.MouseEnter
        btnList.Image = okList
        Me.BackColor = okColor
    End Sub

    Private Sub btnList_MouseLeave(sender As Object, e As System.EventArgs) Handles lblTitle.MouseLeave, btnList.MouseLeave
        ' The reset is skipped while the list is open.
        If _leaved Then
            btnList.Image = unkonwList
            Me.BackColor = unknowColor
        End If
    End Sub
#End Region

End Class
