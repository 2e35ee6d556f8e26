''' <summary>
''' Shows the application version and registration status in two link labels, and passes
''' update-check results from Updates on as its own FoundNewVersion and LatestVersion events. Init
''' wires the Updates handlers, so it must run before CheckForUpdates for those events to be
''' relayed. Clicking either label switches the main form's tab.
''' </summary>
Public Class myUpdate

#Region "Declarations"
    Public Event FoundNewVersion()
    Public Event LatestVersion()
    Dim _ShowLatestVersion As Boolean = False
#End Region

#Region "Methods"
    Public Sub ChangeLanguageText()
        If Reg.Registered Then
            llReg.Text = Lang.regRegistredFor.Replace("[#email@email.com#]", Reg.UserEmail)
        Else
            llReg.Text = Lang.commUnregistered
        End If

    End Sub
#End Region

#Region "Init"
    Public Sub Init()
        llVer.Text = App.Version
        ChangeLanguageText()
        ' Each call to Init adds another pair of handlers, so calling it twice would raise each
        ' event twice per check.
        AddHandler Updates.NewVersion, AddressOf _NewVersion
        AddHandler Updates.LatestVersion, AddressOf _LatestVersion
    End Sub
#End Region

#Region "Public Sub CheckForUpdates"
    Public Sub CheckForUpdates(ByVal ShowLatestVersion As Boolean)
        _ShowLatestVersion = ShowLatestVersion
        ' Set before CheckUpdates runs, so the flag applies to this check.
        Updates.fireLatestVersionEnvent = ShowLatestVersion
        Updates.CheckUpdates()
    End Sub
#End Region

#Region "Events"
    Private Sub lblUpdateInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llVer.LinkClicked
        frmMain.ChangeTab(CurrentTab.About)
    End Sub

    Private Sub llReg_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llReg.LinkClicked
        frmMain.ChangeTab(CurrentTab.Reg)
    End Sub
#End Region

#Region "UpdateEvents"
    Private Sub _NewVersion()
        RaiseEvent FoundNewVersion()
    End Sub

    Private Sub _LatestVersion()
        RaiseEvent LatestVersion()
    End Sub
#End Region

End Class
