''' <summary>
''' The frame of frmFullPlayer: myForm's title bar, whose minimize button raises Minimize (the
''' player goes back into the main window) instead of minimizing, and which hides the resize grip
''' while MoveForm is maximized.
''' </summary>
Public Class myFormFullPlayer
    Inherits myForm

    Public Event Minimize()

    Public Property ResizePic As PictureBox = Nothing

    Public Overrides Sub ChangeWindowState()
        MyBase.ChangeWindowState()
        If ResizePic IsNot Nothing Then ResizePic.Visible = Not IsMaximized()
    End Sub

    Protected Overrides Sub MinimizeForm()
        RaiseEvent Minimize()
    End Sub

End Class
