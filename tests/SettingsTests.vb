Imports System.Windows.Forms
Imports System.Xml
Imports EpisodeDownloader

''' <summary>
''' The main window as the user has it after the start: shown, faded in, the trial reminder
''' answered with Evaluate. Click, Answer and OpenedPages stand in for the user's mouse, the user's
''' answer to a dialog and the browser.
''' </summary>
Public Module MainWindow
    Public Function Started() As frmMain
        Dim main As frmMain = EpisodeDownloader.My.MyProject.Forms.frmMain
        main.Show()
        Dim reminder As Timer = Answer(Of frmTrialReminder)(Sub(f) Click(f.btnEvaluate))
        UI.Pump(10000, Function() Not main.TimerOpacity.Enabled AndAlso Not main.timer_unreg.Enabled)
        reminder.Stop()
        Return main
    End Function

    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs act on the dialog of type T once it is open (a modal dialog blocks the test).</summary>
    Public Function Answer(Of T As Form)(ByVal act As Action(Of T)) As Timer
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                If f IsNot Nothing AndAlso f.Visible Then tm.Stop() : act(f)
                            End Sub
        tm.Start()
        Return tm
    End Function

    Private ReadOnly Opened As String = Path.Combine(UserFolder.Home, "opened.txt")

    ''' <summary>The addresses the program has opened in the browser: an xdg-open that notes them.</summary>
    Public Function OpenedPages(ByVal ParamArray waitFor As String()) As String
        Dim bin As String = Path.Combine(UserFolder.Home, "bin")
        If Not Directory.Exists(bin) Then
            Directory.CreateDirectory(bin)
            File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & Opened & """" & vbLf)
            Process.Start("chmod", "+x """ & Path.Combine(bin, "xdg-open") & """").WaitForExit()
            Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        UI.Pump(5000, Function() waitFor.All(Function(w) File.Exists(Opened) AndAlso File.ReadAllText(Opened).Contains(w)))
        Return If(File.Exists(Opened), File.ReadAllText(Opened), "")
    End Function
End Module

<Collection("sites")>
Public Class SettingsTests
    Private ReadOnly main As frmMain = MainWindow.Started()

    Private Function Find(Of T As Control)(ByVal name As String) As T
        Return DirectCast(main.PanelSettings1.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub SettingsTab_ShowsTheFoldersAndItsOptionsActAtOnce()
        main.ChangeTab(CurrentTab.Setting)
        ' The output boxes show the folders, not the designer's empty text.
        Assert.NotEqual("", Config.DownloadPath)
        Assert.Equal(Config.DownloadPath, Find(Of ctl_textbox)("txtDownloadOutput").Content)
        Assert.Equal(Config.ConvertPath, Find(Of ctl_textbox)("txtConvertOutput").Content)
        Dim share As ctl_checkbox = Find(Of ctl_checkbox)("cbGeneralShowShareButtons")
        Click(share)
        Assert.False(Config.AppShowShareButtons)
        Assert.False(main.Ctl_share1.Visible)
        Click(share)
        Assert.True(main.Ctl_share1.Visible)
    End Sub

    <Fact>
    Public Sub Language_TheFilesBesideTheExeSwitchTheTexts()
        Dim test As String = Path.Combine(Application.StartupPath, "Lang", "Test.xml")
        File.WriteAllText(test, File.ReadAllText(Path.Combine(Application.StartupPath, "Lang", "English.xml")).Replace("LangName=""English""", "LangName=""Test""").Replace("navSearch=""Search Episodes""", "navSearch=""Suche"""))
        Try
            Lang.InitLanguage()
            main.ChangeTab(CurrentTab.Search)
            main.ChangeTab(CurrentTab.Setting)
            Dim languages As ctl_combox = Find(Of ctl_combox)("cbbLanguage")
            Assert.Equal({"English", "Test"}, languages.Items.Cast(Of String).ToArray)
            languages.SelectedIndex = 1
            Assert.Equal("Test", Config.Language)
            Assert.Equal("Suche", main.NavSearch.Title)
            languages.SelectedIndex = 0
            Assert.Equal("Search Episodes", main.NavSearch.Title)
            ' A language whose file is gone leaves English.
            Lang.ChangeLanguage("Gone")
            Assert.Equal("English", Config.Language)
        Finally
            File.Delete(test)
            Lang.InitLanguage()
        End Try
    End Sub

    <Fact>
    Public Sub HelpMenuAboutAndShare_OpenTheBrowser()
        OpenedPages()
        Click(main.cmsMain.mHelp.lblTitle)
        Click(main.cmsMain.mHomePage.lblTitle)
        Click(main.cmsMain.mAbout.lblTitle)
        Assert.True(main.PanelAbout1.Visible)
        Click(main.PanelReg1.btnOrder)
        ' Under the mouse a share icon grows within its strip, so the click still lands on it.
        GetType(Control).GetMethod("OnMouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.Ctl_share1.picTwitter, {EventArgs.Empty})
        Assert.True(main.Ctl_share1.picTwitter.Width > 20 AndAlso main.Ctl_share1.ClientRectangle.Contains(main.Ctl_share1.picTwitter.Bounds))
        Click(main.Ctl_share1.picTwitter)
        Using share As New frmShareIt(New ctl_download_item(DownloadType.URL, "http://www.youtube.com/watch?v=abc", "A clip"))
            share.Show()
            Click(share.btnTwitter)
        End Using
        Dim expected As String() = {App.WebSupport & vbLf, App.Website & vbLf, App.WebBuy & vbLf,
            "https://twitter.com/intent/tweet?url=http%3A%2F%2Fwww.product.example&text=",
            App.VideoShareUrl & "?url=http%3A%2F%2Fwww.youtube.com%2Fwatch%3Fv%3Dabc&title=A+clip&platform=Twitter"}
        Dim pages As String = OpenedPages(expected)
        For Each page As String In expected
            Assert.Contains(page, pages)
        Next
    End Sub

    <Fact>
    Public Sub UpdatesNewsAndReport_ReadAndReachTheVendorStandIn()
        ' The start read the feed already; once that is shown, a new read adds its two items.
        UI.Pump(5000, Function() main.Ctl_get_latest_news1.Visible)
        Dim news As Integer = main.Ctl_get_latest_news1.Controls.OfType(Of LinkLabel).Count
        main.Ctl_get_latest_news1.Init()
        Assert.True(UI.Pump(5000, Function() main.Ctl_get_latest_news1.Visible))
        Assert.Equal(news + 2, main.Ctl_get_latest_news1.Controls.OfType(Of LinkLabel).Count)
        Dim prompt As String = Nothing
        Answer(Of frmMsgbox)(Sub(f)
                                 prompt = f.lblContent.Text
                                 f.DialogResult = DialogResult.OK
                             End Sub)
        Updates.hasChecked = False
        Click(main.cmsMain.mUpdate.lblTitle)
        UI.Pump(5000, Function() prompt IsNot Nothing)
        Assert.Equal(Lang.upLatestVersion, prompt)
        Assert.Contains("YouTube downloads mended.", Updates.UpdatesContent)
        ' A feed naming a newer version: the offer appears, as Update.exe stands beside the exe, and
        ' Yes opens the download page.
        OpenedPages()
        App.ID -= 1
        Try
            Answer(Of frmMsgbox)(Sub(f) Click(f.btnYes))
            Updates.hasChecked = False
            Click(main.cmsMain.mUpdate.lblTitle)
            Assert.Contains(App.WebDownload, OpenedPages(App.WebDownload))
        Finally
            App.ID += 1
            Updates.FoundNewVersion = False
        End Try
        ' The report sent at exit: the stand-in answers "ok".
        Assert.True(Func.RP.StartReport(Reg.UserEmail))
    End Sub

    <Fact>
    Public Sub CloseButton_AsksThenHidesToTheTray()
        Config.AppCloseConfirm = True
        Config.AppCloseToTray = False
        Answer(Of frmCloseAction)(Sub(f)
                                      Click(f.cbMin)
                                      Click(f.btnOK)
                                  End Sub)
        main.Close()
        Assert.True(UI.Pump(5000, Function() Not main.Visible))
        Assert.True(Config.AppCloseToTray)
        main.SettingToolStripMenuItem.PerformClick()
        Assert.True(main.Visible)
        Assert.True(main.PanelSettings1.Visible)
        Config.AppCloseToTray = False
    End Sub

    ''' <summary>Each setting, as Read finds it in Config.xml, is what Save writes back.</summary>
    <Theory>
    <InlineData("DownloadPath", "/tmp/my videos", "/tmp/my videos")>
    <InlineData("DownloadMaxCount", "7", "7")>
    <InlineData("AppCloseToTray", "True", "True")>
    <InlineData("LocationFrmMain", "120, 80", "120, 80")>
    <InlineData("SearchDuration", "Short", "Short")>
    <InlineData("Language", "Test", "Test")>
    <InlineData("DownloadMaxCount", "many", "4")>
    Public Sub Config_RoundTrip(ByVal name As String, ByVal stored As String, ByVal saved As String)
        Dim file As String = Path.Combine(Config.UserAppDataPath, "Config.xml")
        Config.Save()
        Dim before As String = IO.File.ReadAllText(file)
        Try
            Config.DownloadMaxCount = 4
            IO.File.WriteAllText(file, "<Config><" & name & ">" & stored & "</" & name & "></Config>")
            Config.Read()
            Config.Save()
            Dim doc As New XmlDocument
            doc.Load(file)
            Assert.Equal(saved, doc.DocumentElement.Item(name).InnerText)
        Finally
            IO.File.WriteAllText(file, before)
            Config.Read()
        End Try
    End Sub
End Class
