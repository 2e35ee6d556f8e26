''' <summary>
''' A horizontal trim-bar control: a draggable mark chooses a single value, and two range buttons
''' bound a highlighted selection, both mapped linearly between Min and Max. Value2Pos and Range2Pos
''' turn values into pixel positions. Pos2Value and Pos2Range read pixel positions back into values
''' while the user drags. Each conversion first calls Init, which recomputes the pixels-per-unit
''' scales from the current control widths. Dragging raises ValueChanging or RangeChanging on every
''' move, and releasing the mouse raises ValueChanged or RangeMinChanged/RangeMaxChanged, while
''' ShowDebug reports layout state after each conversion.
''' </summary>
Public Class ctl_trimbar
    Public Event ShowDebug(ByVal debugInfo As String)
    Public Event ValueChanged(ByVal value As Integer)
    Public Event ValueChanging(ByVal value As Integer)
    Public Event RangeMinChanged(ByVal min As Integer)
    Public Event RangeMaxChanged(ByVal max As Integer)
    Public Event RangeChanging(ByVal min As Integer, ByVal max As Integer)

    ''' <summary>
    ''' Assigns _value without the Min..Max clamping the Value property applies, repositions the
    ''' mark, then raises ValueChanged. canMove_Mark is left False afterwards, so any drag in
    ''' progress stops responding until the next MouseDown.
    ''' </summary>
    Public Sub ChangeValue(ByVal value As Integer)
        canMove_Mark = True
        _value = value
        Value2Pos()
        RaiseEvent ValueChanged(value)
        canMove_Mark = False
    End Sub
    Private _value As Integer = 0
    Private _min As Integer = 0
    Private _max As Integer = 100
    Private _range_min As Integer = 0
    ''' <summary>
    ''' Takes the initial _max of 100; later changes to Max do not move it.
    ''' </summary>
    Private _range_max As Integer = _max
    Private _range_show As Boolean = True
    Private _range_enable As Boolean = True
    Private WidthMark As Integer = 0
    Private WidthTrackBar As Integer = 0
    ''' <summary>
    ''' Pixels per value unit for the mark, whose left edge travels over the track width minus the
    ''' mark's own width.
    ''' </summary>
    Private One_WidthTrackBar As Double = 0
    Private WidthSelectedRange As Integer = 0
    ''' <summary>
    ''' Pixels per value unit for the range, spread over the full track width because the range
    ''' buttons sit outside the selection box.
    ''' </summary>
    Private One_WidthSelectedRange As Double = 0

    Public Property ShowRange() As Boolean
        Get
            Return _range_show
        End Get
        Set(ByVal value As Boolean)
            _range_show = value
            btnRangeLeft.Visible = value
            btnRangeRight.Visible = value
            picSelectionRange.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this overwrites picSelectionRange.BackColor with Blue or Silver, so a custom
    ''' ColorRange must be applied after EnableRange.
    ''' </summary>
    Public Property EnableRange() As Boolean
        Get
            Return _range_enable
        End Get
        Set(ByVal value As Boolean)
            _range_enable = value
            If value = True Then
                btnRangeLeft.Enabled = value
                btnRangeLeft.BackColor = Color.Yellow
                btnRangeRight.Enabled = value
                btnRangeRight.BackColor = Color.Yellow
                picSelectionRange.Enabled = value
                picSelectionRange.BackColor = Color.Blue
            Else
                btnRangeLeft.Enabled = value
                btnRangeLeft.BackColor = Color.Silver
                btnRangeRight.Enabled = value
                btnRangeRight.BackColor = Color.Silver
                picSelectionRange.Enabled = value
                picSelectionRange.BackColor = Color.Silver
            End If
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set(ByVal value As Integer)
            If value > Max Then value = Max
            If value < Min Then value = Min
            _value = value
            Value2Pos()
        End Set
    End Property

    Public Property Min() As Integer
        Get
            Return _min
        End Get
        Set(ByVal value As Integer)
            If value >= Max Then value = 0
            _min = value
        End Set
    End Property


    Public Property Max() As Integer
        Get
            Return _max
        End Get
        Set(ByVal value As Integer)
            ' Throws when the new Max is not strictly above Min, which keeps the divisions in Init
            ' from hitting zero or going negative.
            If value <= Min Then
                Throw New Exception("Max must greater than min")
            End If
            _max = value
        End Set
    End Property

    Public Property SelectedRangeMin() As Integer
        Get
            Return _range_min
        End Get
        Set(ByVal value As Integer)
            If value <= Min Then value = Min
            ' A value at or above SelectedRangeMax falls back to Min rather than being clamped.
            ' Since _range_max starts at the initial Max, set SelectedRangeMax first when lowering it.
            If value >= SelectedRangeMax Then value = Min
            _range_min = value
            Range2Pos()
        End Set
    End Property

    Public Property SelectedRangeMax() As Integer
        Get
            Return _range_max
        End Get
        Set(ByVal value As Integer)
            If value >= Max Then value = Max
            ' A value at or below SelectedRangeMin is replaced with Max, not clamped.
            If value <= SelectedRangeMin Then value = Max
            _range_max = value
            Range2Pos()
        End Set
    End Property

    Public Property ColorRange() As Color
        Get
            Return picSelectionRange.BackColor
        End Get
        Set(ByVal value As Color)
            picSelectionRange.BackColor = value
        End Set
    End Property

    Public Property ColorTrackbar() As Color
        Get
            Return picTrakbarTracked.BackColor
        End Get
        Set(ByVal value As Color)
            picTrakbarTracked.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Tells Pos2Range which single-side event to raise; none is used during a drag, so only
    ''' RangeChanging fires.
    ''' </summary>
    Private Enum RangeType
        none
        left
        right
    End Enum

    ''' <summary>
    ''' Measured in value units and turned into pixels through One_WidthSelectedRange; only the drag
    ''' handler enforces it, not the SelectedRange setters.
    ''' </summary>
    Public Property MinbetweenSelectedRangeMinAndMax As Integer = 0


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Init()

        ' Initial layout: mark at the far left with an empty tracked bar, and a selection covering
        ' the whole track with its buttons just outside both ends.
        btnMark.Left = picTrackBar.Left
        picTrakbarTracked.Left = picTrackBar.Left
        picTrakbarTracked.Width = 0
        picSelectionRange.Left = picTrackBar.Left
        picSelectionRange.Width = picTrackBar.Width
        btnRangeLeft.Left = picSelectionRange.Left - btnRangeLeft.Width
        btnRangeRight.Left = picSelectionRange.Left + picSelectionRange.Width
    End Sub

    Private Sub Init()
        WidthMark = btnMark.Width
        WidthTrackBar = picTrackBar.Width
        WidthSelectedRange = picSelectionRange.Width
        ' Example: track 300 px, mark 20 px, range 0..100 gives 2.8 px per unit, so value 50 puts
        ' the mark's left edge 140 px into the track.
        One_WidthTrackBar = (WidthTrackBar - WidthMark) / (Max - Min)
        ' With the same 300 px track and range 0..100 this gives 3 px per unit.
        One_WidthSelectedRange = WidthTrackBar / (Max - Min)
        debug()
    End Sub

    Private Sub Pos2Value()
        Dim p As Integer
        With btnMark
            p = .Left - picTrackBar.Left    'theo pixel
        End With
        ' The Double result is converted implicitly to Integer, which rounds: an offset of 141 px
        ' at 2.8 px per unit gives 50.36, stored as 50.
        _value = (p / One_WidthTrackBar) + Min
        RaiseEvent ValueChanging(Value)
        debug()
    End Sub

    Private Sub Value2Pos()
        ' Rescales first, so a resize or a new Min/Max is applied before positioning.
        Init()
        With btnMark
            .Left = picTrackBar.Left + (Value - Min) * One_WidthTrackBar
        End With
        With picTrakbarTracked
            .Width = btnMark.Left - picTrackBar.Left
        End With
    End Sub

    ''' <summary>
    ''' Recomputes both range ends from the selection box edges whichever side moved, then raises
    ''' the side-specific event plus RangeChanging.
    ''' </summary>
    Private Sub Pos2Range(ByVal which As RangeType)
        Dim minPos As Integer = picSelectionRange.Left - picTrackBar.Left
        Dim maxPos As Integer = picSelectionRange.Left + picSelectionRange.Width - picTrackBar.Left
        _range_min = (minPos / One_WidthSelectedRange) + Min
        _range_max = (maxPos / One_WidthSelectedRange) + Min
        Select Case which
            Case RangeType.left
                RaiseEvent RangeMinChanged(_range_min)
            Case RangeType.right
                RaiseEvent RangeMaxChanged(_range_max)
        End Select
        RaiseEvent RangeChanging(SelectedRangeMin, SelectedRangeMax)
        debug()
    End Sub

    Private Sub Range2Pos()
        Init()
        ' The left button's right edge and the right button's left edge mark the range ends.
        ' Example: track left 10, button width 10, scale 3, range 20..80 gives left button at 60,
        ' right button at 250, and a selection box from 70, 180 px wide.
        btnRangeLeft.Left = picTrackBar.Left - btnRangeLeft.Width + (SelectedRangeMin - Min) * One_WidthSelectedRange
        btnRangeRight.Left = picTrackBar.Left + (SelectedRangeMax - Min) * One_WidthSelectedRange

        Dim width_range As Integer = btnRangeRight.Left - btnRangeLeft.Left - btnRangeLeft.Width
        With picSelectionRange
            .Left = btnRangeLeft.Left + btnRangeLeft.Width
            .Width = width_range
        End With
    End Sub

    ''' <summary>
    ''' Called from Init, Pos2Value and Pos2Range, so each repositioning and each drag step raises
    ''' ShowDebug.
    ''' </summary>
    Private Sub debug()
        Dim s As String = ""
        s = "WidthTrackBar=" & WidthTrackBar & ", WidthSelectedRange=" & WidthSelectedRange & vbNewLine
        s &= "One_WidthTrackBar=" & One_WidthTrackBar.ToString & ", One_WidthSelectedRange=" & One_WidthSelectedRange.ToString
        s &= vbNewLine & "# Max Value=" & Max.ToString
        s &= vbNewLine & "# Min Value=" & Min.ToString()
        s &= vbNewLine & "# Value=" & Value.ToString()
        s &= vbNewLine
        s &= vbNewLine & "btnMark.Location=" & btnMark.Location.ToString
        s &= vbNewLine & "btnRangeLeft.Location=" & btnRangeLeft.Location.ToString() & ", btnRangeLeft.Size=" & btnRangeLeft.Size.ToString()
        s &= vbNewLine & "btnRangeRight.Location=" & btnRangeRight.Location.ToString() & ", btnRangeRight.Size=" & btnRangeRight.Size.ToString()

        s &= vbNewLine & "picSelectionRange.Width=" & picSelectionRange.Width
        s &= vbNewLine
        s &= vbNewLine & "=========== Range==========="
        s &= vbNewLine & "picSelectionRange.width=" & picSelectionRange.Width
        s &= vbNewLine & "left_width=" & (picSelectionRange.Left - picTrackBar.Left)
        s &= vbNewLine & "right_width=" & (picSelectionRange.Left + picSelectionRange.Width - picTrackBar.Left)
        s &= vbNewLine & "SelectedRangeMin=" & SelectedRangeMin
        s &= vbNewLine & "SelectedRangeMax=" & SelectedRangeMax
        s &= vbNewLine & "SelectedRangeMax-SelectedRangeMin=" & (SelectedRangeMax - SelectedRangeMin)
        RaiseEvent ShowDebug(s)
    End Sub

    ''' <summary>
    ''' Rebuilds both mark and range positions because the scales depend on the track width.
    ''' </summary>
    Private Sub TrimBar_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize, picTrackBar.Resize
        Value2Pos()
        Range2Pos()
    End Sub

    ' Mark
    Public Property canMove_Mark As Boolean = False

    Private Sub btnMark_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnMark.MouseDown
        canMove_Mark = True
    End Sub
    Private Sub btnMark_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnMark.MouseMove
        If canMove_Mark = True Then
            With btnMark
                ' e.X is relative to the button, so subtracting half its width centres the mark
                ' under the cursor. The mark is then clamped so it never leaves the track.
                Dim movex As Integer = .Left - (.Width / 2) + e.X
                If movex <= picTrackBar.Left Then
                    movex = picTrackBar.Left
                End If
                If movex >= picTrackBar.Left + picTrackBar.Width - .Width Then
                    movex = picTrackBar.Left + picTrackBar.Width - .Width
                End If
                .Left = movex
                ' picTrakbarTracked starts at picTrackBar.Left, so this width fills the track up
                ' to the mark's left edge.
                picTrakbarTracked.Width = movex - picTrakbarTracked.Left
                Pos2Value()
            End With
        End If
    End Sub

    Private Sub btnMark_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnMark.MouseUp
        ' Raised on release only; each intermediate step raised ValueChanging via Pos2Value
        ' instead.
        RaiseEvent ValueChanged(Value)
        canMove_Mark = False
    End Sub

    ' Range
    Private canMove_Range As Boolean = False

    Private Sub btnRangeLeft_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnRangeLeft.MouseDown, btnRangeRight.MouseDown
        canMove_Range = True
    End Sub

    Private Sub btnRange_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnRangeLeft.MouseMove, btnRangeRight.MouseMove
        If canMove_Range = True Then
            If EnableRange = True Then
                With DirectCast(sender, Button)
                    Dim movex As Integer = .Left - (.Width / 2) + e.X
                    If sender Is btnRangeLeft Then
                        ' The left button may travel until its right edge reaches the track start,
                        ' which represents Min.
                        If movex <= picTrackBar.Left - .Width Then
                            movex = picTrackBar.Left - .Width
                        End If
                        ' Keeps at least MinbetweenSelectedRangeMinAndMax units between the
                        ' buttons. Example: 5 units at 3 px per unit leaves a 15 px gap.
                        If movex + .Width >= btnRangeRight.Left - (MinbetweenSelectedRangeMinAndMax * One_WidthSelectedRange) Then
                            movex = btnRangeRight.Left - .Width - (MinbetweenSelectedRangeMinAndMax * One_WidthSelectedRange)
                        End If
                    End If
                    If sender Is btnRangeRight Then
                        ' The right button's left edge may reach the track end, which represents
                        ' Max.
                        If movex >= picTrackBar.Left + picTrackBar.Width Then
                            movex = picTrackBar.Left + picTrackBar.Width
                        End If
                        If movex <= btnRangeLeft.Left + btnRangeLeft.Width + (MinbetweenSelectedRangeMinAndMax * One_WidthSelectedRange) Then
                            movex = btnRangeLeft.Left + btnRangeLeft.Width + (MinbetweenSelectedRangeMinAndMax * One_WidthSelectedRange)
                        End If
                    End If
                    .Left = movex
                    ' The selection box is re-fitted between the buttons before Pos2Range reads
                    ' its edges back into values.
                    Dim width_range As Integer = btnRangeRight.Left - btnRangeLeft.Left - btnRangeLeft.Width
                    With picSelectionRange
                        .Left = btnRangeLeft.Left + btnRangeLeft.Width
                        .Width = width_range
                    End With
                End With
                Pos2Range(RangeType.none)
            End If
        End If
    End Sub

    Private Sub btnRangeLeft_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnRangeLeft.MouseUp, btnRangeRight.MouseUp
        canMove_Range = False

        If sender Is btnRangeLeft Then
            Pos2Range(RangeType.left)
        End If

        If sender Is btnRangeRight Then
            Pos2Range(RangeType.right)
        End If
    End Sub


    Private Sub picTrackBar_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picTrackBar.MouseDown, picTrakbarTracked.MouseDown

        ' The handler also serves picTrakbarTracked; both start at picTrackBar.Left, so e.X means
        ' the same offset for either. The mark jumps to centre on the click, and ValueChanged
        ' fires at once without waiting for a MouseUp.
        Dim movex As Integer = picTrackBar.Left + e.X - btnMark.Width / 2
        If movex <= picTrackBar.Left Then movex = picTrackBar.Left
        If movex >= picTrackBar.Left + picTrackBar.Width - btnMark.Width Then movex = picTrackBar.Left + picTrackBar.Width - btnMark.Width
        btnMark.Left = movex
        picTrakbarTracked.Width = btnMark.Left - picTrakbarTracked.Left
        Pos2Value()
        RaiseEvent ValueChanged(Value)
    End Sub

End Class
