' CustomComboBox: a stand-in for the outside CustomComboBox control library, which can't be had
' here. Written from the program's calls (mySource.vb and mySource.Designer.vb).
' It is a ComboBox whose drop-down shows DropDownControl in a popup (ToolStripDropDown +
' ToolStripControlHost) instead of the list, both when DroppedDown is set and when the arrow is
' clicked. Without a DropDownControl it is a plain ComboBox.
'   ControlSize: the size of DropDownControl, taken from the control when it is set.
'   DropSize: the size of the open popup; (0, 0) means it fits ControlSize.
'   AllowResizeDropDown: the popup gets a grip strip under the control; dragging it resizes the popup.
Namespace CustomComboBox

    Public Class CustomComboBox
        Inherits ComboBox

        Private Const GripSize As Integer = 10
        Private ReadOnly Popup As New ToolStripDropDown()
        Private ReadOnly Grip As New Panel()
        Private ReadOnly GripHost As ToolStripControlHost
        Private Host As ToolStripControlHost
        Private _dropDownControl As Control
        Private _controlSize As Size
        Private _dropSize As Size
        Private Resizing As Boolean
        Private ResizeFrom As Point
        Private ResizeFromSize As Size

        Public Sub New()
            Popup.AutoSize = False
            Popup.Padding = Padding.Empty
            Grip.Cursor = Cursors.SizeNWSE
            AddHandler Grip.MouseDown, AddressOf Grip_MouseDown
            AddHandler Grip.MouseMove, AddressOf Grip_MouseMove
            AddHandler Grip.MouseUp, AddressOf Grip_MouseUp
            AddHandler Grip.Paint, AddressOf Grip_Paint
            GripHost = New ToolStripControlHost(Grip)
            GripHost.AutoSize = False
            GripHost.Margin = Padding.Empty
            GripHost.Padding = Padding.Empty
            Popup.Items.Add(GripHost)
        End Sub

        Public Property AllowResizeDropDown As Boolean

        Public Property ControlSize As Size
            Get
                Return _controlSize
            End Get
            Set(ByVal value As Size)
                _controlSize = value
                If _dropDownControl IsNot Nothing Then _dropDownControl.Size = value
            End Set
        End Property

        Public Property DropSize As Size
            Get
                Return _dropSize
            End Get
            Set(ByVal value As Size)
                _dropSize = value
                If Popup.Visible Then LayoutPopup()
            End Set
        End Property

        Public Property DropDownControl As Control
            Get
                Return _dropDownControl
            End Get
            Set(ByVal value As Control)
                If Host IsNot Nothing Then
                    Popup.Close()
                    Popup.Items.Remove(Host)
                    Host = Nothing
                End If
                _dropDownControl = value
                If value IsNot Nothing Then
                    _controlSize = value.Size
                    Host = New ToolStripControlHost(value)
                    Host.AutoSize = False
                    Host.Margin = Padding.Empty
                    Host.Padding = Padding.Empty
                    Popup.Items.Insert(0, Host)
                End If
            End Set
        End Property

        ''' <summary>With a DropDownControl, True opens its popup under the box and False closes it.</summary>
        Public Shadows Property DroppedDown As Boolean
            Get
                If Host Is Nothing Then Return MyBase.DroppedDown
                Return Popup.Visible
            End Get
            Set(ByVal value As Boolean)
                If Host Is Nothing Then
                    MyBase.DroppedDown = value
                ElseIf value Then
                    LayoutPopup()
                    Popup.Show(Me, New Point(0, Height))
                Else
                    Popup.Close()
                End If
            End Set
        End Property

        ''' <summary>The arrow was clicked: the list is closed again and the popup opened instead.</summary>
        Protected Overrides Sub OnDropDown(ByVal e As EventArgs)
            MyBase.OnDropDown(e)
            If Host IsNot Nothing Then BeginInvoke(New MethodInvoker(AddressOf SwapListForPopup))
        End Sub

        Private Sub SwapListForPopup()
            MyBase.DroppedDown = False
            DroppedDown = True
        End Sub

        Private Sub LayoutPopup()
            Dim size As Size = _dropSize
            If size.Width <= 0 OrElse size.Height <= 0 Then
                size = _controlSize
                If AllowResizeDropDown Then size.Height += GripSize
            End If
            LayoutPopup(size)
        End Sub

        Private Sub LayoutPopup(ByVal size As Size)
            Dim grip As Integer = If(AllowResizeDropDown, GripSize, 0)
            GripHost.Available = AllowResizeDropDown
            Popup.Size = size
            Host.Size = New Size(size.Width, Math.Max(0, size.Height - grip))
            GripHost.Size = New Size(size.Width, grip)
        End Sub

        Private Sub Grip_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                Resizing = True
                ResizeFrom = Cursor.Position
                ResizeFromSize = Popup.Size
            End If
        End Sub

        Private Sub Grip_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            If Resizing Then
                Dim now As Point = Cursor.Position
                _dropSize = New Size(Math.Max(GripSize * 2, ResizeFromSize.Width + now.X - ResizeFrom.X),
                                     Math.Max(GripSize * 2, ResizeFromSize.Height + now.Y - ResizeFrom.Y))
                LayoutPopup(_dropSize)
            End If
        End Sub

        Private Sub Grip_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            Resizing = False
        End Sub

        Private Sub Grip_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            ControlPaint.DrawSizeGrip(e.Graphics, Grip.BackColor, Grip.Width - GripSize, 0, GripSize, GripSize)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Popup.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
