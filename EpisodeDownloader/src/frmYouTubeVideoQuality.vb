''' <summary>
''' Lets the user choose between two YouTube download qualities and whether to be asked again. The
''' current choice is loaded from Config when the form opens and written back on OK. The mp4 and flv
''' boxes are kept as an exclusive pair by their CheckedChanged handlers.
''' </summary>
Public Class frmYouTubeVideoQuality
    Private Sub btnOK_Click() Handles btnOK.MyClick
        If mp4.Checked Then
            Config.DownloadYouTubeVideoQuality = YouTubeVideoQuality.HD
        End If

        If flv.Checked Then
            Config.DownloadYouTubeVideoQuality = YouTubeVideoQuality.SD
        End If

        Config.DownloadYouTubeDoNotAskMe = ask.Checked
        ' When the form is shown with ShowDialog, setting DialogResult also closes it, so no Close
        ' call is needed here.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnClose_Click() Handles btnClose.MyClick
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub flv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles flv.CheckedChanged
        flv.Checked = True
        mp4.Checked = False
    End Sub

    Private Sub mp4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mp4.CheckedChanged
        mp4.Checked = True
        flv.Checked = False
    End Sub

    Private Sub frmYouTubeVideoQuality_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'load setting
        If Config.DownloadYouTubeVideoQuality = YouTubeVideoQuality.SD Then
            flv.Checked = True
            mp4.Checked = False
        Else
            flv.Checked = False
            mp4.Checked = True
        End If

        Beep()
    End Sub
End Class
