''' <summary>
''' A rectangular frame that the user resizes by dragging eight small Panel handles at its corners
''' and edge midpoints, kept inside the Panel given as ParentPanel. Each handle has a flag that is
''' set on MouseDown and cleared on MouseUp. While the flag is set, the handle's MouseMove hides the
''' other handles, shifts the matching edges by the cursor offset and clamps the result to the
''' parent. Re_Size reports the bounds from several move handlers, on every size change through the
''' Resize handler, and on each MouseUp, when the handles are shown again. ParentPanel must be set
''' before any drag, and SquareSize should be set after the control has its final size.
''' </summary>
<System.ComponentModel.DefaultEvent("Re_Size")> _
Public Class UC_ResizeControl

    ''' <summary>
    ''' Carries the bounds in the parent's coordinates. It is raised both by Raise_Event and by the
    ''' Resize handler, so one drag step can deliver the same bounds twice.
    ''' </summary>
    Public Event Re_Size(ByVal Left As Integer, ByVal Top As Integer, ByVal Width As Integer, ByVal Height As Integer)

    ''' <summary>
    ''' Raised by the whole-control drag with the already clamped Location after each step.
    ''' </summary>
    Public Event DebugMouseLocation(ByVal x As Integer, ByVal y As Integer)

    Public Event ParentRefresh()

    ''' <summary>
    ''' Backing field for SquareSize: the size every handle panel gets.
    ''' </summary>
    Dim Square As Size
    Dim Square_Color As Color

    ''' <summary>
    ''' The setter resizes the handles and then places them from the control's current Width and
    ''' Height, so a later size change relies on the anchors alone to keep them in place.
    ''' </summary>
    Property SquareSize() As Size
        Get
            Return Square
        End Get
        Set(ByVal value As Size)
            Square = value
            ' The loop casts every child control to Panel, so every child must be a Panel or the
            ' loop throws.
            For Each obj As Panel In Me.Controls
                obj.Size = Square
            Next
            With Me
                PanelLeftTop.Location = New Point(0, 0)
                PanelLeftTop.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                ' (Width - 2*sw)/2 + sw/2 equals Width/2 - sw/2, which centres the handle. With
                ' Width 200 and sw 10 this gives 90 + 5 = 95, so the handle spans 95..105. The '/'
                ' yields a Double that is rounded to even on conversion, so with Width 201 the
                ' value 95.5 becomes 96.
                PanelTop.Location = New Point((.Width - Square.Width * 2) / 2 + Square.Width / 2, 0)
                ' Anchoring to Top only, with neither Left nor Right, lets WinForms shift the
                ' handle by half of any width change, which keeps it centred.
                PanelTop.Anchor = AnchorStyles.Top
                ' Right-side handles sit Square.Width + 2 pixels in from the right edge. The Right
                ' anchor keeps that gap as the width changes.
                PanelRightTop.Location = New Point(.Width - Square.Width - 2, 0)
                PanelRightTop.Anchor = AnchorStyles.Top Or AnchorStyles.Right

                PanelRight.Location = New Point(.Width - Square.Width - 2, (.Height - Square.Height * 2) / 2 + Square.Height / 2)
                PanelRight.Anchor = AnchorStyles.Right
                PanelRightDown.Location = New Point(.Width - Square.Width - 2, .Height - Square.Height - 2)
                PanelRightDown.Anchor = AnchorStyles.Right Or AnchorStyles.Bottom

                PanelDown.Location = New Point((.Width - Square.Width * 2) / 2 + Square.Width / 2, .Height - Square.Height - 2)
                PanelDown.Anchor = AnchorStyles.Bottom
                PanelLeftDonwn.Location = New Point(0, .Height - Square.Height - 2)
                PanelLeftDonwn.Anchor = AnchorStyles.Left Or AnchorStyles.Bottom

                PanelLeft.Location = New Point(0, (.Height - Square.Height * 2) / 2 + Square.Height / 2)
                PanelLeft.Anchor = AnchorStyles.Left
            End With
        End Set
    End Property

    Property SquareColor() As Color
        Get
            Return Square_Color
        End Get
        Set(ByVal value As Color)
            Square_Color = value
            For Each obj As Panel In Me.Controls
                obj.BackColor = value
            Next
        End Set
    End Property
    ''' <summary>
    ''' Bounds for every clamp in this control. If it is Nothing, the first handle move or MouseUp
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim _parent As Panel

    Property ParentPanel() As Panel
        Get
            Return _parent
        End Get
        Set(ByVal value As Panel)
            _parent = value
        End Set
    End Property

    ''' <summary>
    ''' Drag state for moving the whole control: canMove gates MouseMove, and mousePos is the grab
    ''' point in the control's own coordinates.
    ''' </summary>
    Dim canMove As Boolean
    Dim mousePos As Point
    Private Sub me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        canMove = True
        mousePos = e.Location
    End Sub

    Private Sub me_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        canMove = False
        With Me
            ' The left and top clamps run first, so when the control is wider than the parent the
            ' right clamp decides. For example, width 320 in a 300-wide parent ends at Left -20.
            If .Left <= 0 Then
                .Left = 0
            End If
            If .Top <= 0 Then
                .Top = 0
            End If
            If .Left + .Width > ParentPanel.Width Then
                .Left = ParentPanel.Width - .Width
            End If
            If .Top + .Height > ParentPanel.Height Then
                .Top = ParentPanel.Height - .Height
            End If
			Raise_Event()
        End With
    End Sub

    Private Sub me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If canMove Then
            Dim xmove As Integer
            Dim ymove As Integer
            Dim x As Integer = e.X
            Dim y As Integer = e.Y
            ' e is relative to the control, which itself moves, so the difference from the grab
            ' point is the step. Grabbed at (10,10) with the mouse now at (15,12), xmove = -5 and
            ' ymove = -2, and the control shifts by (+5,+2).
            xmove = mousePos.X - x
            ymove = mousePos.Y - y
            With Me
                Dim new_x As Integer = .Location.X - xmove
                Dim new_y As Integer = .Location.Y - ymove
                ' Clamps the new position to 0..parent size minus control size on each axis before
                ' it is applied, so the control never leaves the parent while dragged.
                If new_x < 0 Then
                    new_x = 0
                End If
                If new_y < 0 Then
                    new_y = 0
                End If
                If new_x + Me.Width > ParentPanel.Width Then
                    new_x = ParentPanel.Width - Me.Width
                End If
                If new_y + Me.Height > ParentPanel.Height Then
                    new_y = ParentPanel.Height - Me.Height
                End If
                .Location = New Point(new_x, new_y)
                RaiseEvent DebugMouseLocation(.Location.X, .Location.Y)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Leaves only the handle being dragged visible, so the other handles do not sit in the way
    ''' while edges move.
    ''' </summary>
    Private Sub HideSquare(ByVal keepVisible As Panel)
        For Each obj As Panel In Me.Controls
            If Not obj.Equals(keepVisible) Then
				obj.Visible=false
            End If
        Next
    End Sub

    Private Sub ShowSquare()
        For Each obj As Panel In Me.Controls
			obj.Visible=true
        Next
        ' Refresh repaints at once, so the handles reappear without waiting for the next paint.
        Me.Refresh()
    End Sub

    Private Sub Raise_Event()
        RaiseEvent Re_Size(Me.Left, Me.Top, Me.Width, Me.Height)
    End Sub

    ''' <summary>
    ''' Caps only the size at the parent's size. It does not move the control, so Left + Width can
    ''' still pass the parent's right edge.
    ''' </summary>
    Private Sub CorrectWidthHeight()
        With Me
            If .Width > ParentPanel.Width Then
                .Width = ParentPanel.Width
            End If
            If .Height > ParentPanel.Height Then
                .Height = ParentPanel.Height
            End If
        End With
    End Sub

    ''' <summary>
    ''' MouseMove also fires with no button pressed; this flag limits the resizing to the time
    ''' between this handle's MouseDown and MouseUp.
    ''' </summary>
    Dim canUP As Boolean
    Private Sub PanelTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseDown
        canUP = True
    End Sub

    Private Sub PanelTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseMove
        If canUP Then
            HideSquare(DirectCast(sender, Panel))
            ' e.Y is relative to the handle, which has captured the mouse and moves with the top
            ' edge. It is therefore the step since the last move and is negative when dragging
            ' upward.
            Dim y As Integer = e.Y
            With Me
                ' At the parent's top, an upward drag is pinned to 0 so the frame cannot leave the
                ' parent.
                If .Top <= 0 And y <= 0 Then
                    .Top = 0
                    y = 0
                End If
                ' At minimum height a downward drag would only shrink, so the step is dropped,
                ' including its Re_Size.
                If .Height = .MinimumSize.Height And y >= 0 Then
                    Exit Sub
                End If
                ' Moving Top and Height by the same amount keeps the bottom edge fixed: Top 50,
                ' Height 100, y -8 gives Top 42, Height 108.
                .Top += y
                .Height -= y
                If .Height > ParentPanel.Height Then
                    .Height = ParentPanel.Height
                End If
				Raise_Event()
            End With
        End If
    End Sub

    Private Sub PanelTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseUp
        canUP = False
        ' Of the eight handles, only this MouseUp caps the size again before showing the handles.
        CorrectWidthHeight()
        ShowSquare()
		Raise_Event()
    End Sub
    Dim canLeft As Boolean
    Private Sub PanelLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLeft.MouseDown
        canLeft = True
    End Sub

    Private Sub PanelLeft_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLeft.MouseMove
        If canLeft Then
            HideSquare(DirectCast(sender, Panel))
            ' The horizontal counterpart of the top handle: e.X moves Left and Width together so
            ' the right edge stays put.
            Dim x As Integer = e.X
            With Me
                If .Left <= 0 And x <= 0 Then
                    .Left = 0
                    x = 0
                End If
                If .Width = .MinimumSize.Width And x >= 0 Then
                    Exit Sub
                End If
                .Left += x
                .Width -= x
                If .Width > ParentPanel.Width Then
                    .Width = ParentPanel.Width
                End If
                Raise_Event()
            End With
        End If
    End Sub

    Private Sub PanelLeft_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLeft.MouseUp
        canLeft = False
        ShowSquare()
        Raise_Event()
    End Sub
    Dim canRight As Boolean
    Private Sub PanelRight_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRight.MouseDown
        canRight = True
    End Sub

    Private Sub PanelRight_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRight.MouseMove
        If canRight Then
            HideSquare(DirectCast(sender, Panel))
            Dim x As Integer = e.X
            With Me
                ' parent_x is the largest Left that keeps the right edge inside the parent.
                Dim parent_x As Integer = ParentPanel.Width - Me.Width
                ' At or past the parent's right edge a rightward drag is cancelled and the
                ' overshoot trimmed. Parent width 300, Width 120, Left 190: parent_x 180, so the
                ' width drops by 10 to 110 and the right edge lands on 300.
                If parent_x <= .Left And x >= 0 Then
                    x = 0
                    .Width -= (.Left - parent_x)
                End If
                .Width += x
                If .Width > ParentPanel.Width Then
                    .Width = ParentPanel.Width
                End If
                Raise_Event()
            End With
        End If
    End Sub

    Private Sub PanelRight_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRight.MouseUp
        canRight = False
        ShowSquare()
        Raise_Event()
    End Sub

    Dim canDown As Boolean
    Private Sub PanelDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDown.MouseDown
        canDown = True
    End Sub

    Private Sub PanelDown_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDown.MouseMove
        If canDown Then
            HideSquare(DirectCast(sender, Panel))
            Dim y As Integer
            Dim parent_y As Integer
            With Me
                y = e.Y
                ' parent_y is the largest Top that keeps the bottom inside the parent; the
                ' overshoot past it is trimmed the same way as on the right edge.
                parent_y = ParentPanel.Height - .Height
                If parent_y <= .Top And y >= 0 Then
                    y = 0
                    .Height -= (.Top - parent_y)
                End If
                .Height += y
                If .Height > ParentPanel.Height Then
                    .Height = ParentPanel.Height
                End If
                Raise_Event()
            End With
        End If
    End Sub

    Private Sub PanelDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDown.MouseUp
        canDown = False
        ShowSquare()
        Raise_Event()
    End Sub

    Dim canLeftTop As Boolean
    Private Sub PanelLeftTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLeftTop.MouseDown
        canLeftTop = True
    End Sub

    Private Sub PanelLeftTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLeftTop.MouseMove
        If canLeftTop Then
            HideSquare(DirectCast(sender, Panel))
            Dim y As Integer
            Dim x As Integer
            x = e.X
            y = e.Y
            With Me
                If .Top <= 0 And y <= 0 Then
                    .Top = 0
                    y = 0
                End If

                If .Left <= 0 And x <= 0 Then
                    .Left = 0
                    x = 0
                End If

                ' At minimum size on either axis with an inward step, the whole step is dropped,
                ' so neither axis moves.
                If .Width = .MinimumSize.Width And x >= 0 Then
                    Exit Sub
                End If
                If .Height = .MinimumSize.Height And y >= 0 Then
                    Exit Sub
                End If
                .Top += y
                .Height -= y
                .Left += x
                .Width -= x
                ' No Raise_Event here; the listeners are told by the Resize handler when the size
                ' changes.
                CorrectWidthHeight()
            End With
        End If
    End Sub

    Private Sub PanelLeftTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLeftTop.MouseUp
        canLeftTop = False
        ShowSquare()
        Raise_Event()
    End Sub

    Dim canLeftDown As Boolean
    Private Sub PanelLeftDonwn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLeftDonwn.MouseDown
        canLeftDown = True
    End Sub

    Private Sub PanelLeftDonwn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLeftDonwn.MouseMove
        If canLeftDown Then
            HideSquare(DirectCast(sender, Panel))
            Dim y As Integer
            Dim parent_y As Integer
            Dim x As Integer
            x = e.X
            y = e.Y
            With Me
                If .Left <= 0 And x <= 0 Then
                    .Left = 0
                    x = 0
                End If
                parent_y = ParentPanel.Height - .Height
                If parent_y <= .Top And y >= 0 Then
                    y = 0
                    .Height -= (.Top - parent_y)
                End If
                ' At minimum width only the horizontal step is zeroed, so the vertical resize
                ' still applies, unlike the top-left handle.
                If .Width = .MinimumSize.Width And x >= 0 Then
                    x = 0
                End If
                .Left += x
                .Width -= x
                .Height += y
                CorrectWidthHeight()
            End With
        End If
    End Sub

    Private Sub PanelLeftDonwn_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelLeftDonwn.MouseUp
        canLeftDown = False
        ShowSquare()
        Raise_Event()
    End Sub

    Dim canRightTop As Boolean
    Private Sub PanelRightTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRightTop.MouseDown
        canRightTop = True
    End Sub

    Private Sub PanelRightTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRightTop.MouseMove
        If canRightTop Then
            HideSquare(DirectCast(sender, Panel))
            Dim y As Integer
            Dim parent_x As Integer
            Dim x As Integer
            x = e.X
            y = e.Y
            With Me
                If .Top <= 0 And y <= 0 Then
                    .Top = 0
                    y = 0
                End If
                parent_x = ParentPanel.Width - Me.Width
                If parent_x <= .Left And x >= 0 Then
                    x = 0
                    .Width -= (.Left - parent_x)
                End If
                ' For the right edge an inward drag is x < 0, hence the sign differs from the
                ' left-side checks.
                If .Width = .MinimumSize.Width And x < 0 Then
                    Exit Sub
                End If
                If .Height = .MinimumSize.Height And y >= 0 Then
                    Exit Sub
                End If
                .Top += y
                .Height -= y
                .Width += x
                CorrectWidthHeight()
            End With
        End If
    End Sub

    Private Sub PanelRightTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRightTop.MouseUp
        canRightTop = False
        ShowSquare()
        Raise_Event()
    End Sub
    Dim canRightDown As Boolean
    Private Sub PanelRightDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRightDown.MouseDown
        canRightDown = True
    End Sub

    Private Sub PanelRightDown_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRightDown.MouseMove
        If canRightDown Then
            HideSquare(DirectCast(sender, Panel))
            Dim y As Integer
            Dim x As Integer
            Dim parent_x As Integer
            Dim parent_y As Integer
            x = e.X
            y = e.Y
            With Me
                parent_x = ParentPanel.Width - Me.Width
                ' Trims any overshoot past the right and bottom edges before adding the step. Each
                ' axis uses the same trim as the single right and down handles.
                If parent_x <= .Left And x >= 0 Then
                    x = 0
                    .Width -= (.Left - parent_x)
                End If
                parent_y = ParentPanel.Height - .Height
                If parent_y <= .Top And y >= 0 Then
                    y = 0
                    .Height -= (.Top - parent_y)
                End If
                .Height += y
                .Width += x
                CorrectWidthHeight()
				Raise_Event()
            End With
        End If
    End Sub

    Private Sub PanelRightDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelRightDown.MouseUp
        canRightDown = False
        ShowSquare()
        Raise_Event()
    End Sub

    Private Sub UC_ResizeControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Fires on every size change from any source, including the handle moves that do not call
        ' Raise_Event themselves.
        RaiseEvent Re_Size(Me.Left, Me.Top, Me.Width, Me.Height)
    End Sub

    Private Function isXP() As Boolean
        Dim bln_IsXP As Boolean
        bln_IsXP = True
        Dim major As Integer
        ' OS major versions below 6 count as XP here; Windows Vista and later report 6 or more.
        major = Environment.OSVersion.Version.Major
        If major >= 6 Then bln_IsXP = False
        Return bln_IsXP
    End Function

    Private Sub UC_ResizeControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives the frame a Fixed3D border only on those older systems.
        If isXP() Then
            Me.BorderStyle = BorderStyle.Fixed3D
        End If
    End Sub

    Private Sub UC_ResizeControl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub
End Class
