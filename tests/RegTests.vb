Imports System.Net
Imports System.Windows.Forms
Imports EpisodeDownloader

''' <summary>
''' Registration, trial and the licence server, from the main window. No code is made here: every
''' run stays unregistered.
''' </summary>
Public Class RegTests
    Private ReadOnly main As frmMain = MainWindow.Started()

    <Fact>
    Public Sub RegisterTab_RefusesAnInvalidCode()
        main.ChangeTab(CurrentTab.Reg)
        Dim panel As PanelReg = main.PanelReg1
        panel.txtLicense.Content = "123456789012345678901234567"
        ' An empty address keeps Register off.
        Assert.False(panel.btnReg.isEnabled)
        panel.txtEmail.Content = "user@mail.example"
        Assert.True(panel.btnReg.isEnabled)
        Dim prompt As String = Nothing
        Answer(Of frmMsgbox)(Sub(f)
                                 prompt = f.lblContent.Text
                                 f.DialogResult = DialogResult.OK
                             End Sub)
        Click(panel.btnReg)
        UI.Pump(5000, Function() prompt IsNot Nothing)
        Assert.Equal(Lang.regInvalidLicense, prompt)
        Assert.False(Reg.Registered)
        Assert.True(panel.PanelUnreg.Visible)
    End Sub

    <Fact>
    Public Sub Trial_CountsDownAndLocksToTheRegisterTabWhenOver()
        Dim record As String = Path.Combine(Config.UserAppDataPath, App.Name & ".trial")
        Try
            main.ChangeTab(CurrentTab.Search)
            File.WriteAllText(record, Date.Today.AddDays(-1).ToString("yyyy-MM-dd"))
            Assert.Equal(2, Reg.DaysLeft)
            ' The check that runs once the window has faded in: the reminder's Register leads to
            ' the Register tab.
            Reminder(Function(f) f.btnRegister)
            Assert.True(main.PanelReg1.Visible)
            Assert.True(main.Panel_Left.Enabled)
            main.ChangeTab(CurrentTab.Search)
            File.WriteAllText(record, Date.Today.AddDays(-3).ToString("yyyy-MM-dd"))
            Assert.Equal(0, Reg.DaysLeft)
            Reminder(Function(f) f.btnEvaluate)
            Assert.False(main.Panel_Left.Enabled)
            Assert.True(main.PanelReg1.Visible)
        Finally
            File.Delete(record)
            main.Unlock()
        End Try
    End Sub

    Private Sub Reminder(ByVal button As Func(Of frmTrialReminder, ctl_button))
        Dim shown As Boolean = False
        Answer(Of frmTrialReminder)(Sub(f)
                                        shown = True
                                        Click(button(f))
                                    End Sub)
        main.timer_unreg.Enabled = True
        UI.Pump(10000, Function() shown AndAlso Not main.timer_unreg.Enabled)
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub VerifyFromServer_TheLicenceStandInRefuses()
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", LicenceServer.Start())
        Try
            Assert.False(Reg.VerifyFromServer())
            ' The server answered: a refusal, not an unreachable server.
            Assert.False(Reg.CheckserverException)
        Finally
            WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    <Theory>
    <InlineData("", "123456789012345678901234567")>
    <InlineData("user@mail.example", "")>
    <InlineData("user@mail.example", "123456789012345678901234567")>
    Public Sub Verify_RefusesWhatMatchesNoEdition(ByVal email As String, ByVal code As String)
        Assert.False(Reg.Verify(email, code))
        Assert.False(Reg.Registered)
        Assert.Equal(Lang.commUnregistered, Reg.getAppType())
    End Sub
End Class
