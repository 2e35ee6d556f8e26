' Main window of the downloader. It is a borderless form that draws its own title bar, dragging,
' edge resizing and maximize, and hosts the search, download, convert, live TV, settings,
' registration and about panels. ChangeTab switches between those panels and records the active
' one in Current_Tab. On load it reads Config, initializes each panel while reporting progress,
' restores the saved bounds and then fades in; the end of the fade starts the registration timer.
' Turning recording on starts a Fiddler proxy whose response callbacks filter media by type and
' size and hand matches to Do_Something on the UI thread through the DoSomething delegate. Closing
' either hides the window to the tray or runs ExitApp, which saves state, stops helper processes
' and ends the process.
Imports System.Net
Imports System.IO
Imports System.Text
Imports Fiddler
Imports System.Collections.Generic
Imports System.Runtime.InteropServices

Public Class frmMain
    ''' <summary>
    ''' Browser window opened alongside recording. ExitApp closes it, and so does turning the
    ''' recorder off. OpenAdvancedRecorder reuses it unless it is missing or disposed.
    ''' </summary>
    Private frmWebbrowser As frmWebbrowser = Nothing
    ''' <summary>
    ''' Cursor position relative to the form's top-left corner, taken at mouse-down in screen
    ''' pixels. The drag handler subtracts it from the cursor so the grabbed point stays under the
    ''' pointer.
    ''' </summary>
    Private mouse_offset As Point
    ''' <summary>
    ''' Set by a mouse-down on the top panel or logo and cleared on mouse-up. Mouse moves only
    ''' reposition the form while it is True.
    ''' </summary>
    Private ismove As Boolean = False

    ''' <summary>
    ''' Message handled in WndProc to give the borderless form resizable edges.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84

    ''' <summary>
    ''' System-command message sent by btnResize_MouseDown.
    ''' </summary>
    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const WM_CLOSE As Integer = &H10
    ''' <summary>
    ''' Hit-test codes that WndProc returns. Windows treats each one as the matching border or
    ''' corner, so dragging there resizes the form.
    ''' </summary>
    Private Const HTLEFT As Integer = 10
    Private Const HTRIGHT As Integer = 11
    Private Const HTTOP As Integer = 12
    Private Const HTTOPLEFT As Integer = 13
    Private Const HTTOPRIGHT As Integer = 14
    Private Const HTBOTTOM As Integer = 15
    Private Const HTBOTTOMLEFT As Integer = 16
    Private Const HTBOTTOMRIGHT As Integer = 17
    ''' <summary>
    ''' This is the width in pixels of the resize band used by WndProc.
    ''' </summary>
    Dim space As Integer = 10

    ''' <summary>
    ''' Starts as Null so that the first ChangeTab(Search) during load is not skipped by ChangeTab's
    ''' same-tab early exit.
    ''' </summary>
    Dim Current_Tab As CurrentTab = CurrentTab.Null
    ''' <summary>
    ''' Mirrors whether the recorder is on. The link click toggles on it, and ChangeLanguageText
    ''' picks the link text from it.
    ''' </summary>
    Public isRecording As Boolean = False

    ''' <summary>
    ''' Lets Fiddler callbacks and worker threads run Do_Something on the form's thread through
    ''' Invoke. ActionType names the case to run and Args carries its data.
    ''' </summary>
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)

    Private raised_size As Boolean = False

    ''' <summary>
    ''' Win32 import, used before sending the resize system command.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="ReleaseCapture")> _
    Public Shared Function ReleaseCapture() As Boolean
    End Function

    ''' <summary>
    ''' Win32 SendMessage with integer wParam and lParam, used here only to post a system command to
    ''' this form.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage")> _
    Public Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function

    ''' <summary>
    ''' MouseDown is attached here by AddHandler, while MouseUp and MouseMove use Handles clauses.
    ''' Together they make both the top panel and the logo drag handles.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Panel_Top.MouseDown, AddressOf frmMain_MouseDown
        AddHandler picLogo.MouseDown, AddressOf frmMain_MouseDown
    End Sub

    ''' <summary>
    ''' Reapplies Lang strings to the nav items, tooltips, menus and every child panel.
    ''' Suspend/ResumeLayout batches the resulting relayout into one pass.
    ''' </summary>
    Public Sub ChangeLanguageText()

        Me.SuspendLayout()

        NavSearch.Title = Lang.navSearch
        NavDownload.Title = Lang.navDownload
        NavLiveTV.Title = Lang.navLiveTV
        NavConvert.Title = Lang.navConvert
        NavSetting.Title = Lang.navSetting

        With ToolTip1
            .SetToolTip(btnReg, Lang.btnRegister)
            .SetToolTip(btnOptions, Lang.menuOptions)
            .SetToolTip(btnhelp, Lang.menuHelp)
        End With

        cmsMain.ChangeLanguageText()
        MyUpdate1.ChangeLanguageText()
        PanelSearch1.ChangeLanguageText()

        ' Only the Search and Setting headings are refreshed here. Other tabs keep their old
        ' header text until ChangeTab shows them again.
        Select Case Current_Tab
            Case CurrentTab.Search
                Me.Title = Lang.navSearch
                Me.Description = Lang.descSearch
            Case CurrentTab.Setting
                Me.Title = Lang.navSetting
                Me.Description = Lang.descSetting
        End Select

        PanelDownload1.ChangeLanguageText()
        PanelConvert1.ChangeLanguageText()
        PanelTV1.ChangeLanguageText()
        PanelSettings1.ChangeLanguageText()
        Ctl_share1.ChangeLanguageText()

        ' The recorder link text follows the current state, so a language change does not flip it
        ' to the wrong action.
        If isRecording Then
            llRecord.Text = Lang.downloadDisableRecorder
        Else
            llRecord.Text = Lang.downloadEnableRecorder
        End If

        Me.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Header label of the right-hand area. ChangeTab and ChangeLanguageText write it; it cannot be
    ''' read back.
    ''' </summary>
    Public WriteOnly Property Title() As String
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property
    Public WriteOnly Property Description() As String
        Set(ByVal value As String)
            lblDesc.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Example: with the form at (100,50) and the cursor at (130,60), the offset is (30,10).
    ''' </summary>
    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouse_offset = New Point(MousePosition.X - Me.Left, MousePosition.Y - Me.Top)
        ismove = True
    End Sub
    Private Sub frmMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseUp, picLogo.MouseUp
        ismove = False
    End Sub
    ''' <summary>
    ''' MousePosition is the cursor in screen coordinates, reached late-bound through Sender.
    ''' Continuing the example, a cursor at (200,80) moves the form to (170,70). Any exception
    ''' during the move is swallowed.
    ''' </summary>
    Private Sub frmMain_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseMove, picLogo.MouseMove
        Dim newlocation As Point
        Try
            If ismove = True Then
                ' Either the left or the right button drags the window.
                If e.Button = MouseButtons.Left Or e.Button = MouseButtons.Right Then
                    newlocation = Sender.findform.MousePosition
                    newlocation.Offset(-mouse_offset.X, -mouse_offset.Y)
                    Me.Location = newlocation
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Minimizes on press rather than on click.
    ''' </summary>
    Private Sub btnMin_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMin.MouseDown
        Me.WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Hover and press images are swapped per state, and mouse-up restores the normal image.
    ''' </summary>
    Private Sub btnMin_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMin.MouseEnter
        btnMin.Image = My.Resources.min2
    End Sub
    Private Sub btnMin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMin.MouseLeave
        btnMin.Image = My.Resources.min1
    End Sub
    Private Sub btnMin_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMin.MouseUp
        btnMin.Image = My.Resources.min1
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so frmMain_Closing decides whether the window really exits, hides
    ''' to the tray, or stays open.
    ''' </summary>
    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        Me.Close()
    End Sub
    Private Sub btnClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.close2
    End Sub
    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.close1
    End Sub
    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.close1
    End Sub

    Private Sub btnhelp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnhelp.MouseDown
        btnhelp.Image = My.Resources.help3
    End Sub
    ''' <summary>
    ''' Hovering the help button opens cmsMain. ControlsMouseEnter hides it again when the pointer
    ''' enters the surrounding controls.
    ''' </summary>
    Private Sub btnhelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnhelp.MouseEnter
        btnhelp.Image = My.Resources.help2

        With cmsMain
            If Not .Visible Then .Visible = True
        End With
    End Sub
    Private Sub btnhelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnhelp.MouseLeave
        btnhelp.Image = My.Resources.help1
    End Sub
    Private Sub btnhelp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnhelp.MouseUp
        btnhelp.Image = My.Resources.help1
    End Sub

    Private Sub btnOptions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOptions.MouseDown
        btnOptions.Image = My.Resources.option3
    End Sub
    Private Sub btnOptions_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.MouseEnter
        btnOptions.Image = My.Resources.option2
    End Sub
    Private Sub btnOptions_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.MouseLeave
        btnOptions.Image = My.Resources.option1
    End Sub
    Private Sub btnOptions_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOptions.MouseUp
        btnOptions.Image = My.Resources.option1
    End Sub

    ''' <summary>
    ''' Releases the mouse capture the button took on press, then sends a fixed system-command code
    ''' to the form's own handle. MaxSize hides this grip while maximized.
    ''' </summary>
    Private Sub btnResize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResize.MouseDown
        frmMain.ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, 61448, 0)
    End Sub

    ''' <summary>
    ''' The base class processes the message first, so its hit-test result stands unless the point
    ''' lies within `space` pixels of an edge. Example: with a ClientSize of 800x600 and space 10,
    ''' the point (5,595) has X &lt;= 10 and Y &gt;= 590 and gives HTBOTTOMLEFT. The point (400,300)
    ''' matches no branch and keeps the base result.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)

        Select Case m.Msg
            Case WM_NCHITTEST
                ' Always True, so the hit-test block below always runs.
                Dim caption As Boolean = True

                If (caption) Then
                    ' WM_NCHITTEST packs the screen position into LParam, with X in the low 16
                    ' bits and Y in the high 16 bits, both signed. PointToClient then turns it into
                    ' form coordinates.
                    Dim pos As Point = New Point(CType(m.LParam, Int32) << 16 >> 16, _
                                CType(m.LParam, Int32) >> 16)

                    pos = Me.PointToClient(pos)

                    ' A maximized window gets no resize edges.
                    If (Not (Me.WindowState = FormWindowState.Maximized)) Then
                        ' In the left column the corners are tested before the plain left edge.
                        ' The right column follows the same order.
                        If pos.X <= space Then
                            If pos.Y <= space Then
                                m.Result = CType(HTTOPLEFT, IntPtr)
                            ElseIf pos.Y >= (Me.ClientSize.Height - space) Then
                                m.Result = CType(HTBOTTOMLEFT, IntPtr)
                            Else
                                m.Result = CType(HTLEFT, IntPtr)
                            End If

                        ElseIf (pos.X >= (Me.ClientSize.Width - space)) Then
                            If (pos.Y <= space) Then
                                m.Result = CType(HTTOPRIGHT, IntPtr)
                            ElseIf pos.Y >= (Me.ClientSize.Height - space) Then
                                m.Result = CType(HTBOTTOMRIGHT, IntPtr)
                            Else
                                m.Result = CType(HTRIGHT, IntPtr)
                            End If
                        Else
                            ' In the middle column only the top and bottom bands change the
                            ' result; the interior keeps the base value.
                            If (pos.Y <= space) Then
                                m.Result = CType(HTTOP, IntPtr)
                            ElseIf (pos.Y >= (Me.ClientSize.Height - space)) Then
                                m.Result = CType(HTBOTTOM, IntPtr)
                            End If
                        End If
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Show undoes a hide to the tray, and Activate and Focus bring the window forward. The tray,
    ''' the menus and the closing handler call it before showing anything to the user.
    ''' </summary>
    Public Sub ActiveMe()
        Me.Show()
        Me.Activate()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Looks up processes by the app name with spaces turned into hyphens, or removed entirely on
    ''' XP. For example, "Episode Downloader" becomes "Episode-Downloader", or "EpisodeDownloader"
    ''' on XP. If another instance is found, it hides the tray icon, shows a message and ends the
    ''' process. A lookup error is only logged, and startup goes on.
    ''' </summary>
    Private Sub CheckSingleInstance()
        Try
            Dim processes As Process() = Process.GetProcessesByName(App.Name.Replace(" ", "-"))

            If isXP() Then processes = Process.GetProcessesByName(App.Name.Replace(" ", ""))

            ' The list includes this process, so only a count above one means another instance.
            If processes.Length > 1 Then
                NotifyIcon1.Visible = False
                Interaction.MsgBox(Lang.commIsStillRunning.Replace("[#AppName#]", App.Name), MsgBoxStyle.Critical, App.Name)
                End
            End If
        Catch ex As Exception
            log(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shutdown sequence. The window bounds are stored in Config before Config.Save writes them.
    ''' DisableRecord turns the proxy off. The download tasks are saved, then the helper processes
    ''' are killed, the report is sent, the temp folder is emptied and the search cache is saved.
    ''' Because the Catch swallows errors, the Finally still calls Kill.MySelf when any step throws.
    ''' </summary>
    Private Sub ExitApp()

        Try

            If Me.frmWebbrowser IsNot Nothing Then
                Me.frmWebbrowser.Close()
                Me.frmWebbrowser.Dispose()
            End If

            ' Taken before Hide so they hold the bounds the user last saw. frmMain_Load restores
            ' them on the next start.
            Config.LocationFrmMain = Me.Location
            Config.SizeFrmMain = Me.Size

            Me.Hide()
            ' The panels' loading windows are closed here, not left to Mono's finalizer after End.
            For Each owned As Form In Me.OwnedForms
                owned.Dispose()
            Next
            NotifyIcon1.Visible = False
            DisableRecord()

            Config.Save()
            PanelDownload1.SaveDownloadTask()

            ' Ends any converter, player or stream tool still running so none outlives the app.
            Kill.FFmpeg()
            Kill.Mencoder()
            Kill.MKVMerge()
            Kill.MPlayer()
            Kill.RTMPDump()
            Kill.RTMPSrv()

            ReportToServer()
            DeleteAllFiles(Config.dirTemp, "")
            Cache.SaveCacheSearch()

            End
            Kill.MySelf()
        Catch ex As Exception
        Finally
            Kill.MySelf()
        End Try

    End Sub

    ''' <summary>
    ''' Forwards progress text to the loading window during frmMain_Load.
    ''' </summary>
    Private Sub ShowProgress(ByVal content As String)
        frmLoad.ShowProgress(content)
    End Sub

    ''' <summary>
    ''' ActiveMe brings the window forward before any dialog. With confirmation on, OK follows
    ''' AppCloseToTray (hide and cancel, or exit) and any other result cancels the close. With
    ''' confirmation off, AppCloseToTray is applied directly. Canceling keeps the process alive
    ''' behind the tray icon.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ActiveMe()
        If Config.AppCloseConfirm Then
            If frmCloseAction.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If Config.AppCloseToTray Then
                    Me.HideApplicationToSystemTray()
                    e.Cancel = True

                Else
                    ExitApp()
                End If
            Else
                e.Cancel = True
            End If

        Else
            If Config.AppCloseToTray Then
                Me.HideApplicationToSystemTray()
                e.Cancel = True
            Else
                ExitApp()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Order matters here. The single-instance check runs before anything loads, and Config.Read
    ''' comes before Reg, Lang and the panels that use its values. The progress text climbs from 10%
    ''' to 100% as each panel initializes. One exception anywhere skips the rest of the sequence and
    ''' is only logged.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Tools.Shadow.SetWindowShadow(Me.Handle)
            CheckSingleInstance()
            ' This turns off the Windows Forms cross-thread check for all controls. The proxy
            ' callbacks still go through Invoke.
            CheckForIllegalCrossThreadCalls = False

            ' Picks the banner by product name. Any other name keeps the designer's image.
            Select Case App.Name
                Case "Episode Downloader"
                    picLogo.Image = My.Resources.banner_episode
                Case "YouTube Downloader Suite"
                    picLogo.Image = My.Resources.banner_youtube
                Case "Video Downloader Suite"
                    picLogo.Image = My.Resources.banner_video
            End Select
            ' Places the record indicator to the right of the banner. Example: a logo at Left 10
            ' and Width 200 puts the picture at 220, and with a 24-pixel picture the link starts
            ' at 249.
            picRecordStatus.Left = picLogo.Left + picLogo.Width + 10
            llRecord.Left = picRecordStatus.Left + picRecordStatus.Width + 5

            Me.Text = App.Name
            Me.Icon = My.Resources.logo
            NotifyIcon1.Text = App.Name
            NotifyIcon1.Icon = My.Resources.logo

            Func.AV = New GarvoVia.GarvoVia
            Config.Read()
            Reg.Verify("", "")
            Shows.LoadShows()
            Lang.InitLanguage()


            With Ctl_share1
                .Visible = Config.AppShowShareButtons
                .Init()
            End With
            ShowProgress("10%  Initialize Search...")
            With PanelSearch1
                .Init()
            End With

            ShowProgress("30%  Initialize Download...")
            With PanelDownload1
                .Init()
            End With

            ShowProgress("50%  Initialize Convert...")
            With PanelConvert1
                .Init()
                .ConvertOutPath = Config.ConvertPath
            End With

            ShowProgress("80%  Initialize Live TV...")
            With PanelTV1
                .Init()
            End With

            ShowProgress("90%  Initialize Settings...")
            With PanelSettings1
                .Init()
            End With

            With PanelReg1
                .Init()
            End With

            With PanelAbout1
                .Init()
            End With

            With MediaPlayer
                .Volume = Config.PlayerVolume
            End With

            With MyUpdate1
                .Init()
            End With

            With Ctl_get_latest_news1
                .Init()
            End With

            ' Puts the indicator into its off state and clears any proxy setting before auto-start
            ' may turn recording on.
            DisableRecord()
            ' "Automatically start recording on program startup", unless the trial has run out
            ' (Lock disables the recorder then).
            If Config.RecordAutoStart And (Reg.Registered Or Reg.DaysLeft > 0) Then EnableRecord()
            ' This works on the first call only because Current_Tab starts as Null.
            ChangeTab(CurrentTab.Search)

            ShowProgress("100%  Done")


            ' Brackets the bounds restore so each panel relayouts once for the final size.
            frmMain_ResizeBegin(sender, e)
            ' Comparing with Nothing compares with the default Point and Size, so a saved location
            ' of (0,0) counts as unset. A negative coordinate or a size below MinimumSize rejects
            ' the saved bounds; for example, a saved location of (-20,100) is ignored.
            If Config.LocationFrmMain <> Nothing And Config.SizeFrmMain <> Nothing Then
                Dim ok As Boolean = True

                If Config.LocationFrmMain.X < 0 Or Config.LocationFrmMain.Y < 0 Then ok = False
                If Config.SizeFrmMain.Width < Me.MinimumSize.Width Or Config.SizeFrmMain.Height < Me.MinimumSize.Height Then ok = False

                If ok Then
                    ' Else the designer's CenterScreen places the window again when it is shown.
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Location = Config.LocationFrmMain
                    Me.Size = Config.SizeFrmMain
                End If
            End If
            frmMain_ResizeEnd(sender, e)

            ' Applied last so the language reaches panels that are already initialized.
            Lang.ChangeLanguage(Config.Language)

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the report object, brings the window forward and starts the fade-in. The timer's
    ''' actual tick rate is limited by the Windows Forms timer resolution, not by the 1 ms interval.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Func.RP = New Report(App.Name, App.Version)
        ActiveMe()

        With TimerOpacity
            .Interval = 1
            .Enabled = True
        End With

    End Sub

    ''' <summary>
    ''' Shows a balloon with a 1000 ms timeout. It reuses the same "still running" text as the
    ''' single-instance message.
    ''' </summary>
    Public Sub HideApplicationToSystemTray()
        Me.Hide()
        With NotifyIcon1
            .BalloonTipTitle = App.Name
            .BalloonTipText = Lang.commIsStillRunning.Replace("[#AppName#]", App.Name)
            .ShowBalloonTip(1000)
        End With
    End Sub

    ''' <summary>
    ''' Returns at once if the tab is already shown. Otherwise it hides every child of the right
    ''' container, unchecks all nav items, then shows the target panel and sets the header.
    ''' Settings, Reg and About call Init again each time they are shown, and Reg and About blank
    ''' the header and icon. A tab value with no Case leaves everything hidden.
    ''' </summary>
    Public Sub ChangeTab(ByVal tab As CurrentTab)
        Try
            If tab = Current_Tab Then Exit Sub

            '-Hide all
            For Each ct As Control In PanelRightContainer.Controls
                ct.Visible = False
            Next
            NavDownload.Checked = False
            NavConvert.Checked = False
            NavSetting.Checked = False
            NavSearch.Checked = False
            NavLiveTV.Checked = False


            Select Case tab
                Case CurrentTab.Search

                    If Not Current_Tab = CurrentTab.Search Then
                        Me.Title = Lang.navSearch
                        Me.Description = Lang.descSearch
                        picTitle.Image = My.Resources.searchico
                        NavSearch.Checked = True
                        PanelSearch1.Visible = True
                    End If

                Case CurrentTab.Download

                    If Not Current_Tab = CurrentTab.Download Then
                        Me.Title = Lang.navDownload
                        Me.Description = Lang.descDownload
                        picTitle.Image = My.Resources.downloadico
                        NavDownload.Checked = True
                        PanelDownload1.Visible = True
                    End If

                Case CurrentTab.TV
                    If Not Current_Tab = CurrentTab.TV Then
                        Me.Title = Lang.navLiveTV
                        Me.Description = Lang.descLiveTV
                        picTitle.Image = My.Resources.episode_tv
                        NavLiveTV.Checked = True
                        PanelTV1.Visible = True
                    End If


                Case CurrentTab.Converter
                    If Not Current_Tab = CurrentTab.Converter Then
                        Me.Title = Lang.navConvert
                        Me.Description = Lang.descConvert
                        picTitle.Image = My.Resources.convertico
                        NavConvert.Checked = True
                        PanelConvert1.Visible = True
                    End If
                Case CurrentTab.Setting
                    If Not Current_Tab = CurrentTab.Setting Then
                        Me.Title = Lang.navSetting
                        Me.Description = Lang.descSetting
                        picTitle.Image = My.Resources.settingico
                        NavSetting.Checked = True
                        PanelSettings1.Init()
                        PanelSettings1.Visible = True
                    End If
                Case CurrentTab.Reg
                    If Not Current_Tab = CurrentTab.Reg Then
                        Me.Title = ""
                        Me.Description = ""
                        picTitle.Image = Nothing
                        PanelReg1.Init()
                        PanelReg1.Visible = True
                    End If

                Case CurrentTab.About
                    If Not Current_Tab = CurrentTab.About Then
                        Me.Title = ""
                        Me.Description = ""
                        picTitle.Image = Nothing
                        PanelAbout1.Init()
                        PanelAbout1.Visible = True
                    End If

            End Select

            ' Updated only after the switch succeeds. An exception is swallowed and leaves
            ' Current_Tab unchanged, so calling again for the same tab retries the switch.
            Current_Tab = tab

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        ChangeTab(CurrentTab.Setting)
    End Sub

    ''' <summary>
    ''' Each nav item maps to one tab. Menu entries that can be used while the window is hidden also
    ''' call ActiveMe.
    ''' </summary>
    Private Sub NavSearch_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavSearch.MyClick
        ChangeTab(CurrentTab.Search)
    End Sub
    Private Sub NavDownload_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavDownload.MyClick
        ChangeTab(CurrentTab.Download)
    End Sub
    Private Sub NavConvert_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavConvert.MyClick
        ChangeTab(CurrentTab.Converter)
    End Sub
    Private Sub NavSetting_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavSetting.MyClick
        ChangeTab(CurrentTab.Setting)
    End Sub
    Private Sub NavLiveTV_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavLiveTV.MyClick
        ChangeTab(CurrentTab.TV)
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        ActiveMe()
    End Sub
    Private Sub SettingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingToolStripMenuItem.Click
        ChangeTab(CurrentTab.Setting)
        ActiveMe()
    End Sub

    ''' <summary>
    ''' The header button and both tray menu entries share this handler.
    ''' </summary>
    Private Sub btnReg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReg.Click, ToolStripMenuItemRegister.Click, RegisterToolStripMenuItem.Click
        ChangeTab(CurrentTab.Reg)
        ActiveMe()
    End Sub
    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        ChangeTab(CurrentTab.About)
        ActiveMe()
    End Sub
    ''' <summary>
    ''' Goes through Close, so the FormClosing rules apply and may hide the window to the tray
    ''' instead of exiting.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ChangeTab(CurrentTab.About)
    End Sub

    ''' <summary>
    ''' Keeps the help menu open while the pointer is over it.
    ''' </summary>
    Private Sub MyContextMenu_Help1_myMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmsMain.myMouseEnter
        cmsMain.Visible = True
    End Sub

    ''' <summary>
    ''' Entering the form or any of these panels hides the help menu. This pairs with
    ''' btnhelp_MouseEnter opening it.
    ''' </summary>
    Private Sub ControlsMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, PanelDownload1.MouseEnter, Panel_Right_BG.MouseEnter, lblDesc.MouseEnter, lblTitle.MouseEnter, PanelSearch1.MouseEnter, PanelRightContainer.MouseEnter, PanelConvert1.MouseEnter, PanelSettings1.MouseEnter, PanelAbout1.MouseEnter, PanelReg1.MouseEnter, Panel_Top.MouseEnter
        cmsMain.Visible = False
    End Sub

    ''' <summary>
    ''' Turning recording off also closes the browser window. Turning it on opens a new one through
    ''' EnableRecord.
    ''' </summary>
    Private Sub llRecord_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llRecord.LinkClicked
        Try

            If isRecording Then
                DisableRecord()
                If Me.frmWebbrowser IsNot Nothing Then
                    Me.frmWebbrowser.Close()
                    Me.frmWebbrowser.Dispose()
                End If
            Else
                EnableRecord()
            End If

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the indicator to its animated, green state and sets isRecording. It starts the
    ''' proxy only if it is not already running; the handlers are attached only in that branch. It
    ''' then opens a new browser window and moves to the Download tab. Errors are logged.
    ''' </summary>
    Public Sub EnableRecord()
        Try
            llRecord.Text = Lang.downloadDisableRecorder
            picRecordStatus.Image = My.Resources.dwhelper24_anim
            llRecord.LinkColor = Color.Lime
            llRecord.ActiveLinkColor = Color.Lime
            isRecording = True
            If Not FiddlerApplication.IsStarted() Then
                AddHandler FiddlerApplication.ResponseHeadersAvailable, AddressOf FiddlerApplication_ResponseHeadersAvailable
                AddHandler FiddlerApplication.BeforeReturningError, AddressOf FiddlerApplication_BeforeReturningError
                ' Through FiddlerCore's Startup(port, registerAsSystemProxy, decryptSSL), this
                ' listens on port 8888 and registers as the system proxy without decrypting HTTPS.
                FiddlerApplication.Startup(8888, True, False)
            End If

            ' Each call creates a new window, and the field then refers to the latest one.
            frmWebbrowser = New frmWebbrowser()
            With frmWebbrowser
                .Show()
            End With

            ChangeTab(CurrentTab.Download)
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the indicator and flag, detaches both handlers, shuts the proxy down and clears the
    ''' system proxy setting through Tools.Proxy. Removing a handler that is not attached does
    ''' nothing in VB, so this is called at load, on toggle and on exit without checking state.
    ''' </summary>
    Public Sub DisableRecord()
        Try
            llRecord.Text = Lang.downloadEnableRecorder
            picRecordStatus.Image = My.Resources.dwhelper24_off
            llRecord.LinkColor = Color.Gray
            llRecord.ActiveLinkColor = Color.Gray

            isRecording = False

            RemoveHandler FiddlerApplication.ResponseHeadersAvailable, AddressOf FiddlerApplication_ResponseHeadersAvailable
            RemoveHandler FiddlerApplication.BeforeReturningError, AddressOf FiddlerApplication_BeforeReturningError
            FiddlerApplication.Shutdown()
            Tools.Proxy.ClearProxySetting()
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the error page the proxy returns for a failed request. The word "Fiddler" is
    ''' replaced by "Error" in every case. A body that already has a &lt;title&gt; is kept as it is.
    ''' Otherwise a page is built from the embedded fiddler_error.txt template by filling its
    ''' {placeholders}. The body, the domain and the URL are HTML-encoded before insertion.
    ''' </summary>
    Private Sub FiddlerApplication_BeforeReturningError(ByVal oSession As Fiddler.Session)
        Try
            Dim content As String = GetStringFromStream(GetResource("fiddler_error.txt"))
            Dim pageTitle As String = "This webpage is not available"

            Dim Body As String = oSession.GetResponseBodyAsString().Trim()
            Body = Body.Replace("Fiddler", "Error")
            If Body.Contains("<title>") Then
                oSession.utilSetResponseBody(Body)
            Else
                ' A trailing or leading slash is trimmed from the URL shown on the reload link.
                Dim BaseURL As String = oSession.fullUrl.Trim("/"c)

                Dim Web_Domain As String = BaseURL
                ' If the URL does not parse as a Uri, the whole URL is shown as the domain.
                Try
                    Dim Uri As New System.Uri(BaseURL)
                    Web_Domain = Uri.DnsSafeHost
                Catch ex As Exception
                End Try


                Dim h1 As String = "Oops! could not connect to " & WebUtility.HtmlEncode(Web_Domain)
                Dim suggestion As String = "Here are some suggestions:"
                Dim TryReload As String = String.Format("Try reloading: <a href=""{0}"">{0}</a>", WebUtility.HtmlEncode(BaseURL))

                content = content.Replace("{error_desc}", WebUtility.HtmlEncode(Body)) _
                    .Replace("{h1}", h1) _
                    .Replace("{suggestion}", suggestion) _
                    .Replace("{try}", TryReload) _
                    .Replace("{title}", pageTitle) _
                    .Replace("{AppName}", App.Name)

                oSession.utilSetResponseBody(content)
            End If


        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on a proxy thread for each response. It reads the request and response headers, asks
    ''' GarvoVia.CheckCanRecordContentType about the type and exclusion rules, and then also
    ''' requires a numeric Content-Length of at least RecordSizeKB*1024 bytes. Example: with
    ''' RecordSizeKB 500 the minimum is 512000, so a 400000-byte response is skipped. A missing or
    ''' non-numeric length fails IsNumeric.
    ''' </summary>
    Private Sub FiddlerApplication_ResponseHeadersAvailable(ByVal oSession As Fiddler.Session)
        Try
            Dim Request_Header As HTTPHeaders = oSession.oRequest.headers
            Dim Response_Header As HTTPHeaders = oSession.oResponse.headers
            Dim URL As String = oSession.fullUrl
            Dim ContentType As String = Response_Header("Content-Type")
            Dim Size As String = Response_Header("Content-Length")
            Dim Referer As String = Request_Header("Referer")
            Dim Cookie As String = Request_Header("Cookie")
            Dim UserAgent As String = Request_Header("User-Agent")

            Dim CanRecord As Boolean = GarvoVia.GarvoVia.CheckCanRecordContentType(URL, ContentType, Size, Config.RecordSizeKB, Config.RecordExcludeEnable, Config.RecordExcludeFileType)

            If CanRecord Then
                If IsNumeric(Size) Then
                    If CDbl(Size) >= Config.RecordSizeKB * 1024 Then

                        'Check for youtube video ID
                        Dim isAudioOnly As Boolean = False
                        Dim YouTube_Range_Str As String = ""
                        ' Removes the range parameter from YouTube videoplayback URLs so each
                        ' piece of one stream yields the same URL. "&a=1&range=0-1000&b=2" loses
                        ' "range=0-1000&" through the first pattern. When range is the last
                        ' parameter there is no trailing "&", so the second pattern removes
                        ' "&range=0-1000" instead.
                        If URL.Contains("youtube.com/videoplayback") Then
                            If URL.Contains("range=") Then
                                YouTube_Range_Str = regGet(URL, "range=.*?&")
                                If YouTube_Range_Str = "" Then YouTube_Range_Str = regGet(URL, "&range=[\w\-]+")
                                If Not YouTube_Range_Str = "" Then URL = URL.Replace(YouTube_Range_Str, "").Trim
                                ' Set for every videoplayback URL that carries a range parameter.
                                ' IsInDownloadList then compares such URLs by their parsed parts
                                ' instead of as exact strings.
                                isAudioOnly = True
                            End If
                        End If

                        'Add to Download List


                        Try

                            ' The file name comes from the current time, not from the URL.
                            Dim FileName As String = GetAutoNameFromTime(False)
                            Dim SortedList_DownloadItem As New SortedList
                            With SortedList_DownloadItem
                                .Item("URL") = URL
                                .Item("FileName") = FileName
                                .Item("ContentType") = ContentType
                                .Item("Size") = Size
                                .Item("Referer") = Referer
                                .Item("Cookie") = Cookie
                                .Item("UserAgent") = UserAgent
                                .Item("DownloadType") = DownloadType.Record
                                .Item("isAudioOnly") = isAudioOnly
                            End With

                            ' Invoke blocks this proxy thread until Do_Something has run on the UI
                            ' thread. Exceptions thrown there come back here and are logged.
                            Invoke(DoSomething, New Object() {"show_found_media_file_window", SortedList_DownloadItem})

                        Catch ex As Exception
                            log(ex.ToString(), True)
                        End Try

                    End If
                End If
            End If

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Splits a URL into host, path and query pairs, leaving out range and cm2. A pair without
    ''' exactly one "=" is dropped, and values are kept as they appear, without decoding.
    ''' SortedList.Add throws on a repeated key, and that exception reaches the caller.
    ''' </summary>
    Private Function ParseUrl(ByVal url As String) As SortedList
        Dim uri As New System.Uri(url)
        Dim query As String = uri.Query.Replace("?", "")
        Dim url_host As String = uri.Host
        Dim url_absolutePath As String = uri.AbsolutePath

        Dim list As New SortedList()
        list.Add("url_host", url_host)
        list.Add("url_absolutePath", url_absolutePath)
        For Each pair As String In query.Split("&"c)
            Dim parts As String() = pair.Split("="c)
            If parts.Length = 2 Then
                Dim key As String = parts(0)
                Dim value As String = parts(1)
                If Not key = "range" And Not key = "cm2" Then
                    list.Add(key, value)
                End If
            End If
        Next
        Return list
    End Function
    ''' <summary>
    ''' Counts must match first. Each list is then joined as key+value in key order, which
    ''' SortedList enumeration guarantees, so insertion order does not matter. Example: {a:1, b:2}
    ''' and {b:2, a:1} both give "a1b2".
    ''' </summary>
    Private Function IsEqualSortedList(ByVal SortedList1 As SortedList, ByVal SortedList2 As SortedList) As Boolean
        If Not SortedList1.Count = SortedList2.Count Then Return False
        Dim s1 As New Text.StringBuilder
        For Each item As DictionaryEntry In SortedList1
            s1.Append(item.Key)
            s1.Append(item.Value)
        Next


        Dim s2 As New Text.StringBuilder
        For Each item As DictionaryEntry In SortedList2
            s2.Append(item.Key)
            s2.Append(item.Value)
        Next

        If s1.ToString = s2.ToString Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Reuses the open browser window unless it is missing or disposed, and navigates only when a
    ''' URL is given. Errors are shown to the user rather than logged.
    ''' </summary>
    Public Sub OpenAdvancedRecorder(Optional ByVal url As String = "")
        Try
            If frmWebbrowser Is Nothing OrElse frmWebbrowser.IsDisposed Then
                frmWebbrowser = New frmWebbrowser
                With frmWebbrowser
                    .Show()
                    If Not url = "" Then frmWebbrowser.wb.Navigate(url)
                End With
            Else
                frmWebbrowser.ActiveMe()
                If Not url = "" Then frmWebbrowser.wb.Navigate(url)
            End If
        Catch ex As Exception
            MsgBox.Show(ex.Message, MsgboxType.Critical, False, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through Invoke. A found media file is checked against the download
    ''' list, added as a Record download, and optionally announced with a notice window. The update
    ''' cases prompt only when Updates agrees with the event, and the new-version prompt also needs
    ''' the downloaded update file to exist.
    ''' </summary>
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Select Case ActionType
            Case "show_reminder_dialog"
                MyUpdate1.ChangeLanguageText()
                frmTrialReminder.ShowDialog()
            Case "show_found_media_file_window"
                Dim listDownloadItem As SortedList = Args
                If IsInDownloadList(CStr(listDownloadItem.Item("URL")), CBool(listDownloadItem.Item("isAudioOnly"))) Then Exit Sub
                ChangeTab(CurrentTab.Download)
                PanelDownload1.AddToDownload(DownloadType.Record, CStr(listDownloadItem.Item("URL")), CStr(listDownloadItem.Item("FileName")), Nothing, CStr(listDownloadItem.Item("Cookie")), CStr(listDownloadItem.Item("Referer")), CStr(listDownloadItem.Item("UserAgent")), "")
                If Config.RecordShowMediaFoundNotice Then
                    Dim notice As New frmFoundMediaNotice(CStr(listDownloadItem.Item("URL")))
                    notice.Show()
                End If
            Case "show_new_version_is_available"
                If Not Updates.FoundNewVersion Then Exit Sub
                If IO.File.Exists(Config.fileUpdate) Then
                    Dim msg As String = Lang.upDetectedNewVersion.Replace("[#AppName#]", App.Name).Replace("[#NewLine#]", vbCrLf)
                    If MsgBox.Show(msg, MsgboxType.Query, False, False) = System.Windows.Forms.DialogResult.Yes Then OpenWebsite(App.WebDownload)
                End If
            Case "show_latest_version"
                If Updates.FoundNewVersion Then Exit Sub
                MsgBox.Show(Lang.upLatestVersion, MsgboxType.Information, False, False)

        End Select
    End Sub

    ''' <summary>
    ''' Scans each download item. Audio-only URLs match an existing videoplayback URL when host,
    ''' path and query agree apart from range and cm2; for example, two URLs differing only in cm2
    ''' count as the same. Other URLs must match exactly.
    ''' </summary>
    Private Function IsInDownloadList(ByVal URL As String, ByVal isAudioOnly As Boolean) As Boolean
        With PanelDownload1
            For Each ctl As ctl_download_item In .Panel_Download.Controls
                Dim DownloadURL As String = ctl.URL
                If isAudioOnly Then
                    If DownloadURL.Contains("youtube.com/videoplayback?") Then
                        Dim sameVideo As Boolean = IsEqualSortedList(ParseUrl(DownloadURL), ParseUrl(URL))
                        ' Returning True here means a media URL already in the
                        ' download list is never offered twice.
                        If sameVideo Then Return True
                    End If
                Else
                    If DownloadURL = URL Then Return True
                End If
            Next
        End With
        Return False
    End Function

#Region "Convert_Download_Panel_Control_Manager"
    ''' <summary>
    ''' The Convert nav badge follows the number of items in the convert panel.
    ''' </summary>
    Private Sub PanelConvert1_ConvertItemAdded(sender As ctl_convert_item, panel As Panel) Handles PanelConvert1.ConvertItemAdded
        NavConvert.Count = panel.Controls.Count
    End Sub
    Private Sub PanelConvert1_ConvertItemClear() Handles PanelConvert1.ConvertItemClear
        NavConvert.Count = 0
    End Sub
    ''' <summary>
    ''' Removing an item stops playback, and the player is reset once the panel is empty.
    ''' </summary>
    Private Sub PanelConvert1_ConvertItemRemoved(sender As ctl_convert_item, panel As Panel) Handles PanelConvert1.ConvertItemRemoved
        With NavConvert
            .Count = panel.Controls.Count
        End With

        With MediaPlayer
            If Not .Status = PlayerStatus.Stopped Then .StopVideo()
            If panel.Controls.Count = 0 Then .Reset()
        End With
    End Sub

    ''' <summary>
    ''' Loads the selected item's media info and preview image into the embedded player.
    ''' </summary>
    Private Sub PanelConvert1_ConvertItemSelected(sender As ctl_convert_item) Handles PanelConvert1.ConvertItemSelected
        With sender
            MediaPlayer.Init(sender.MediaInfo, .PreviewImage)
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Keeps the convert panel's output folder in step with the setting.
    ''' </summary>
    Private Sub PanelSettings1_ConvertOutputHasChanged(sender As Object, e As System.EventArgs) Handles PanelSettings1.ConvertOutputHasChanged
        PanelConvert1.ConvertOutPath = Config.ConvertPath
    End Sub

    Private Sub PanelDownload1_ControlChanged(count As Integer) Handles PanelDownload1.ControlCountsChanged
        NavDownload.Count = count
    End Sub

    ''' <summary>
    ''' Queues the chosen downloaded files for conversion and opens the Converter tab.
    ''' </summary>
    Private Sub PanelDownload1_ConvertSelected(fullName() As String) Handles PanelDownload1.ConvertSelected
        PanelConvert1.AddToConvert(fullName)
        ChangeTab(CurrentTab.Converter)
    End Sub

    ''' <summary>
    ''' Live TV titles drop the text after the last "-", so "Channel One - Evening" becomes "Channel
    ''' One". Live TV and RTMP items pass the item itself and a flag to Init; other items play at
    ''' once. Owner = Me puts the player in OwnedForms, so ExitApp disposes it.
    ''' </summary>
    Private Sub PanelDownload1_PlaySelected(item As ctl_download_item) Handles PanelDownload1.PlaySelected
        Dim player As New frmFullPlayer()
        With player
            Dim Video_Title As String = item.Title
            If item.DownloadFrom = DownloadType.LiveTV Then
                If Video_Title.Contains("-") Then
                    Video_Title = Video_Title.Substring(0, Video_Title.LastIndexOf("-")).Trim
                End If
            End If

            If item.DownloadFrom = DownloadType.LiveTV Or item.DownloadFrom = DownloadType.RTMP Then
                .ctl_download_item = item
                .Init(item.FullName, True, Video_Title)
            Else
                .Init(item.FullName)
                .PlayVideo()
            End If

            .Owner = Me
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Stops any current playback before loading the new file. A seek is applied only for positive
    ''' values.
    ''' </summary>
    Public Sub PlayVideo(ByVal FullName As String, Optional ByVal SeekValue As Integer = 0)
        If Not MediaPlayer.Status = PlayerStatus.Stopped Then MediaPlayer.StopVideo()
        MediaPlayer.Init(FullName)
        MediaPlayer.PlayVideo()
        If SeekValue > 0 Then MediaPlayer.SeekTo(SeekValue)
    End Sub
    Public Sub StopVideo()
        If Not MediaPlayer.Status = PlayerStatus.Stopped Then MediaPlayer.StopVideo()
    End Sub
    ''' <summary>
    ''' One-shot: it disables itself and is enabled only when the fade-in ends. An unregistered copy
    ''' is brought forward, locked when DaysLeft is 0, and shown the trial reminder. A registered
    ''' copy is checked against the server on a background thread. The update check runs in both
    ''' cases.
    ''' </summary>
    Private Sub timer_unreg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_unreg.Tick
        Me.timer_unreg.Enabled = False
        If Not Reg.Registered Then
            ActiveMe()
            If Reg.DaysLeft = 0 Then
                Lock()
            End If
            frmTrialReminder.ShowDialog()
        Else
            Dim verifyThread As New Threading.Thread(AddressOf VerifyFromServer)
            verifyThread.Start()
        End If

        MyUpdate1.CheckForUpdates(False)

    End Sub
    ''' <summary>
    ''' Runs on a worker thread. On a failed server check it marshals the reminder dialog to the UI
    ''' thread through Invoke.
    ''' </summary>
    Private Sub VerifyFromServer()

        If Not Reg.VerifyFromServer() Then

            Invoke(DoSomething, New Object() {"show_reminder_dialog", Nothing})

        End If

    End Sub

    ''' <summary>
    ''' Disables the recorder controls and the left navigation, then forces the registration tab.
    ''' Unlock re-enables the same controls but leaves the current tab as it is.
    ''' </summary>
    Public Sub Lock()
        With Me
            .picRecordStatus.Enabled = False
            .llRecord.Enabled = False
            .Panel_Left.Enabled = False
            .ChangeTab(CurrentTab.Reg)
        End With

    End Sub
    Public Sub Unlock()
        With Me
            .picRecordStatus.Enabled = True
            .llRecord.Enabled = True
            .Panel_Left.Enabled = True
        End With
    End Sub

#Region "Resize Control"
    ''' <summary>
    ''' Forwards the resize bracket to the four panels. MaxSize, RestoreSize and frmMain_Load call
    ''' these directly around size changes made in code.
    ''' </summary>
    Private Sub frmMain_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        PanelSearch1.ResizeEnd()
        PanelDownload1.ResizeEnd()
        PanelTV1.ResizeEnd()
        PanelConvert1.ResizeEnd()
    End Sub

    Private Sub frmMain_ResizeBegin(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        PanelSearch1.ResizeBegin()
        PanelDownload1.ResizeBegin()
        PanelTV1.ResizeBegin()
        PanelConvert1.ResizeBegin()
    End Sub

    ''' <summary>
    ''' Shifts the client point by the form's Location and passes it with Delta to the active tab's
    ''' panel. Only the Download, Search and TV tabs react.
    ''' </summary>
    Private Sub frmMain_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Dim pos As New Point(e.X, e.Y)
        pos.Offset(Me.Location.X, Me.Location.Y)

        Select Case Current_Tab
            Case CurrentTab.Download
                PanelDownload1.Mouse_Wheel(pos, e.Delta)
            Case CurrentTab.Search
                PanelSearch1.Mouse_Wheel(pos, e.Delta)
            Case CurrentTab.TV
                PanelTV1.Mouse_Wheel(pos, e.Delta)
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Each tick adds Func.OpacityStep; for example, a step of 0.05 takes 20 ticks. On reaching 1
    ''' it clamps the opacity, stops the fade, clears TopMost and starts timer_unreg.
    ''' </summary>
    Private Sub TimerOpacity_Tick(sender As System.Object, e As System.EventArgs) Handles TimerOpacity.Tick
        Dim newOpacity As Double = Me.Opacity + Func.OpacityStep

        If newOpacity >= 1 Then
            Me.Opacity = 1
            TimerOpacity.Enabled = False
            Me.TopMost = False
            timer_unreg.Enabled = True
        Else
            Me.Opacity = newOpacity
        End If
    End Sub

#Region "Maximize/Restore Application"
    ''' <summary>
    ''' Double-clicking the title bar toggles between maximized and restored.
    ''' </summary>
    Private Sub Panel_Top_DoubleClick(sender As Object, e As System.EventArgs) Handles Panel_Top.DoubleClick
        If Not (Me.WindowState = FormWindowState.Maximized) Then
            MaxSize()
        Else
            RestoreSize()
        End If
    End Sub
    ''' <summary>
    ''' Shows the pressed image, then toggles. MaxSize and RestoreSize replace it with the normal
    ''' image for the new state.
    ''' </summary>
    Private Sub btnMax_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnMax.MouseDown
        If Not (Me.WindowState = FormWindowState.Maximized) Then
            btnMax.Image = My.Resources.max_click
            MaxSize()
        Else
            btnMax.Image = My.Resources.re_click
            RestoreSize()
        End If

    End Sub

    Private Sub btnMax_MouseEnter(sender As Object, e As System.EventArgs) Handles btnMax.MouseEnter
        If Not (Me.WindowState = FormWindowState.Maximized) Then
            btnMax.Image = My.Resources.max_hover
        Else
            btnMax.Image = My.Resources.re_hover
        End If
    End Sub

    Private Sub btnMax_MouseLeave(sender As Object, e As System.EventArgs) Handles btnMax.MouseLeave
        If Not (Me.WindowState = FormWindowState.Maximized) Then
            btnMax.Image = My.Resources.max_normal
        Else
            btnMax.Image = My.Resources.re_normal
        End If
    End Sub

    ''' <summary>
    ''' Limits the maximized bounds to the primary screen's working area, so the window does not
    ''' cover the taskbar. The resize grip is hidden while maximized, matching WndProc dropping its
    ''' edge bands.
    ''' </summary>
    Private Sub MaxSize()
        frmMain_ResizeBegin(Nothing, Nothing)
        Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        Me.WindowState = FormWindowState.Maximized
        btnMax.Image = My.Resources.re_normal
        frmMain_ResizeEnd(Nothing, Nothing)
        btnResize.Visible = False
    End Sub
    ''' <summary>
    ''' Also refreshes the search panel's vertical scrollbar for the restored size.
    ''' </summary>
    Private Sub RestoreSize()
        frmMain_ResizeBegin(Nothing, Nothing)
        Me.WindowState = FormWindowState.Normal
        PanelSearch1.ShowOrHideVerticalScroll()
        btnMax.Image = My.Resources.max_normal
        frmMain_ResizeEnd(Nothing, Nothing)
        btnResize.Visible = True
    End Sub
#End Region

    ''' <summary>
    ''' Invoke runs the prompt on the form's thread, whichever thread raised the event.
    ''' </summary>
    Private Sub MyUpdate1_FoundNewVersion() Handles MyUpdate1.FoundNewVersion
        Invoke(DoSomething, New Object() {"show_new_version_is_available", Nothing})
    End Sub

    Private Sub MyUpdate1_LatestVersion() Handles MyUpdate1.LatestVersion
        Invoke(DoSomething, New Object() {"show_latest_version", Nothing})
    End Sub

    ''' <summary>
    ''' Tray menu texts are set each time the menu opens, so the current language shows without
    ''' ChangeLanguageText touching them.
    ''' </summary>
    Private Sub CMSNotify_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CMSNotify.Opening
        SettingToolStripMenuItem.Text = Lang.menuOptions
        ToolStripMenuItemRegister.Text = Lang.btnRegister
        AboutToolStripMenuItem1.Text = Lang.menuAbout
        ExitToolStripMenuItem.Text = Lang.menuExit
    End Sub

End Class
