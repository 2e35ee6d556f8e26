''' <summary>
''' Frame and title bar of the borderless dialogs. It is docked Fill behind the dialog's own
''' controls: Me.BackColor shows as the 1 px border, PanelTop is the title bar that drags MoveForm,
''' and its picture boxes close, maximize and minimize MoveForm.
''' </summary>
Public Class myForm

    Public Event Close(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Property MoveForm As Form = Nothing

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    Public Property CanClose() As Boolean
        Get
            Return btnClose.Visible
        End Get
        Set(ByVal value As Boolean)
            btnClose.Visible = value
        End Set
    End Property

    Private _showMax As Boolean = True
    ''' <summary>
    ''' The maximize button, and the minimize one beside it.
    ''' </summary>
    Public Property ShowMax() As Boolean
        Get
            Return _showMax
        End Get
        Set(ByVal value As Boolean)
            _showMax = value
            btnMax.Visible = value
            btnMin.Visible = value
        End Set
    End Property

    Private _disposed As Boolean = False
    ''' <summary>
    ''' True: the close button closes MoveForm, which disposes a form opened with Show. False: it
    ''' answers a modal dialog with DialogResult.Cancel, so the dialog's own FormClosing runs as for
    ''' its Cancel button; a form shown modeless is still closed.
    ''' </summary>
    Public Shadows Property Disposed() As Boolean
        Get
            Return _disposed
        End Get
        Set(ByVal value As Boolean)
            _disposed = value
        End Set
    End Property

    ''' <summary>
    ''' Shows the maximize or restore image for MoveForm's current state.
    ''' </summary>
    Public Overridable Sub ChangeWindowState()
        If IsMaximized() Then
            btnMax.Image = My.Resources.re_normal
        Else
            btnMax.Image = My.Resources.max_normal
        End If
    End Sub

    Protected Overridable Sub MinimizeForm()
        MoveForm.WindowState = FormWindowState.Minimized
    End Sub

    Protected Function IsMaximized() As Boolean
        Return MoveForm IsNot Nothing AndAlso MoveForm.WindowState = FormWindowState.Maximized
    End Function

    Private Sub MaxOrRestore()
        If MoveForm Is Nothing Or Not _showMax Then Exit Sub
        If IsMaximized() Then
            MoveForm.WindowState = FormWindowState.Normal
        Else
            MoveForm.WindowState = FormWindowState.Maximized
        End If
        ChangeWindowState()
    End Sub

#Region "Move"
    Private mouse_offset As Point
    Private ismove As Boolean = False

    Private Sub PanelTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseDown, lblTitle.MouseDown
        If MoveForm Is Nothing Or IsMaximized() Then Exit Sub
        mouse_offset = New Point(MousePosition.X - MoveForm.Left, MousePosition.Y - MoveForm.Top)
        ismove = True
    End Sub
    Private Sub PanelTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseUp, lblTitle.MouseUp
        ismove = False
    End Sub
    ''' <summary>
    ''' While dragging, MoveForm follows the screen mouse position minus the offset taken at
    ''' mouse-down.
    ''' </summary>
    Private Sub PanelTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelTop.MouseMove, lblTitle.MouseMove
        If ismove And e.Button = MouseButtons.Left Then
            MoveForm.Location = New Point(MousePosition.X - mouse_offset.X, MousePosition.Y - mouse_offset.Y)
        End If
    End Sub
    Private Sub PanelTop_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelTop.DoubleClick, lblTitle.DoubleClick
        ismove = False
        MaxOrRestore()
    End Sub
#End Region

#Region "Buttons"
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        RaiseEvent Close(Me, EventArgs.Empty)
        If MoveForm Is Nothing Then Exit Sub
        If _disposed Or Not MoveForm.Modal Then
            MoveForm.Close()
        Else
            MoveForm.DialogResult = DialogResult.Cancel
        End If
    End Sub
    Private Sub btnMax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMax.Click
        MaxOrRestore()
    End Sub
    Private Sub btnMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMin.Click
        If MoveForm IsNot Nothing Then MinimizeForm()
    End Sub

    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        btnClose.Image = My.Resources.close3
    End Sub
    Private Sub btnClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.close2
    End Sub
    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave, btnClose.MouseUp
        btnClose.Image = My.Resources.close1
    End Sub

    Private Sub btnMin_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMin.MouseDown
        btnMin.Image = My.Resources.min3
    End Sub
    Private Sub btnMin_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMin.MouseEnter
        btnMin.Image = My.Resources.min2
    End Sub
    Private Sub btnMin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMin.MouseLeave, btnMin.MouseUp
        btnMin.Image = My.Resources.min1
    End Sub

    Private Sub btnMax_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMax.MouseDown
        btnMax.Image = If(IsMaximized(), My.Resources.re_click, My.Resources.max_click)
    End Sub
    Private Sub btnMax_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMax.MouseEnter
        btnMax.Image = If(IsMaximized(), My.Resources.re_hover, My.Resources.max_hover)
    End Sub
    Private Sub btnMax_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMax.MouseLeave
        ChangeWindowState()
    End Sub
#End Region

End Class
