Imports System.Windows.Forms
Public Class PanelAbout
    Public Sub Init()
        lblCopyright.Text = App.Copyright
        llWeb.Text = App.Website
        lblVersion.Text = App.Version
        If Reg.Registered Then
            ' The email placeholder in the localized text is replaced with the registered address,
            ' and the application type goes on a second line.
            lblEmail.Text = Lang.regRegistredFor.Replace("[#email@email.com#]", Reg.UserEmail) & vbCrLf & Reg.getAppType
        Else
            lblEmail.Text = Lang.commUnregistered
        End If

        lblCopyright.Left = Me.Width - lblCopyright.Width - 10
        Lang.Layout.Align2Right(lblCopyright, llWeb, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub PanelAbout_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Re-centers p on every resize, lifted 30 pixels above true center.
        p.Left = (Me.Width - p.Width) / 2
        p.Top = (Me.Height - p.Height) / 2 - 30
    End Sub
    Private Sub llWeb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llWeb.LinkClicked
        Tools.OpenWebsite(App.Website)
    End Sub
End Class
