''' <summary>
''' Shows a found media URL in a notice that slides up at the working area's bottom-right, then
''' slides down and closes when its timer fires.
''' </summary>
Public Class frmFoundMediaNotice
    ''' <summary>
    ''' The form's right edge sits 2 pixels inside the working area.
    ''' </summary>
    Private sw As Integer = My.Computer.Screen.WorkingArea.Width - 2
    Private sh As Integer = My.Computer.Screen.WorkingArea.Height - 10

    Sub New(ByVal url As String)
        InitializeComponent()
        rtbUrl.Content = url
        Me.Left = sw - Me.Width
        Me.Top = sh
        Me.Text = Lang.downloadFoundMediaFile
        MyForm1.Title = Lang.downloadFoundMediaFile
        Me.Icon = My.Resources.logo
        cbDonotShow.Text = Lang.commDontShowAgain
    End Sub

    Private Sub frmFoundMedia_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Left = sw - Me.Width
        ' Raises Top 10 pixels per step until the form sits above sh.
        For i As Integer = sh To sh - Me.Height Step -10
            Me.Top = i
        Next

        TimerCloseMe.Enabled = True
    End Sub

    Private Sub TimerCloseMe_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCloseMe.Tick
        TimerCloseMe.Enabled = False
        ' Steps of 0.001 give a 100-pixel-high form about 100,000 Top assignments, with CInt
        ' rounding each one.
        For i As Double = sh - Me.Height To sh Step 0.001
            Me.Top = CInt(i)
        Next
        Me.Close()
    End Sub

    Private Sub cbDonotShow_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbDonotShow.CheckedChanged
        ' The stored flag is the inverse of the checkbox.
        Config.RecordShowMediaFoundNotice = Not cbDonotShow.isChecked
    End Sub
End Class
