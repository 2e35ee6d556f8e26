''' <summary>
''' Relays mouse down, enter and leave from the control and its four buttons through its own events,
''' so a host can handle the whole control as one target. It also declares one click event per
''' button.
''' </summary>
Public Class DownloadControl


    ''' <summary>
    ''' The sender is passed through unchanged, so it may be a button rather than this control.
    ''' Handlers that cast sender must allow for both.
    ''' </summary>
    Private Sub DownloadControl_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, btnPause.MouseDown, btnRemove.MouseDown, btnConvert.MouseDown, btnPlay.MouseDown
        RaiseEvent myMouseDown(sender, e)
    End Sub

    Private Sub DownloadControl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, btnPause.MouseEnter, btnRemove.MouseEnter, btnConvert.MouseEnter, btnPlay.MouseEnter
        RaiseEvent myMouseEnter(sender, e)
    End Sub

    ''' <summary>
    ''' When the pointer moves from the control's background onto a button, this fires for the
    ''' control and then MouseEnter fires for the button. A host tracking hover therefore sees a
    ''' leave followed by an enter.
    ''' </summary>
    Private Sub DownloadControl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, btnPause.MouseLeave, btnRemove.MouseLeave, btnConvert.MouseLeave, btnPlay.MouseLeave
        RaiseEvent myMouseLeave(sender, e)
    End Sub

    Public Event myMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event myMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event myMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    ''' <summary>
    ''' There is one event per button: convert, play, remove, and a shared start/pause.
    ''' </summary>
    Public Event Click_Convert(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event Click_Play(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event Click_Remove(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event Click_Start_Pause(ByVal sender As Object, ByVal e As System.EventArgs)
End Class
