''' <summary>
''' Browser window of the recorder. frmMain opens it while its proxy records, so the media the
''' pages load show up on the Download tab. Closing it by hand only hides it, so that frmMain's
''' ActiveMe can bring it back; frmMain disposes it.
''' </summary>
Public Class frmWebbrowser

    Public Sub ActiveMe()
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.Show()
        Me.Activate()
        Me.Focus()
    End Sub

    Private Sub frmWebbrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = App.Name
        Me.Icon = My.Resources.logo
    End Sub

    Private Sub frmWebbrowser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub GoToAddress()
        If txtAddress.Text.Trim <> "" Then wb.Navigate(txtAddress.Text.Trim)
    End Sub

    Private Sub wb_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles wb.Navigated
        If e.Url IsNot Nothing Then txtAddress.Text = e.Url.ToString
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            GoToAddress()
        End If
    End Sub

    Private Sub btnGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGo.Click
        GoToAddress()
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        wb.GoBack()
    End Sub

    Private Sub btnForward_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnForward.Click
        wb.GoForward()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        wb.Refresh()
    End Sub

End Class
