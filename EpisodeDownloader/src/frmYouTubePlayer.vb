' Hosts a YouTube player in a WebBrowser control and lets the user queue the playing video for
' download. Load shows a placeholder page and the loading window, then starts LoadHTML on a worker
' thread that fetches the related-videos feed. LoadHTML marshals results back through the
' DoSomething delegate, whose Do_Something builds the player page from embedded templates, writes
' it to a temp file and navigates to it. CurrentPlayVideoID and CurrentPlayVideoTitle are the
' shared state that the download button reads, set first from CurrentYouTubeEntry and later
' through ShowCurrentVideoID.
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports System.Text

Imports GarvoVia


''' <summary>
''' ComVisible is needed because the form is handed to WebBrowser1.ObjectForScripting, which only
''' accepts COM-visible objects.
''' </summary>
<PermissionSet(SecurityAction.Demand, Name:="FullTrust")> _
<ComVisibleAttribute(True)> _
Public Class frmYouTubePlayer
#Region "初始化"
    <DllImport("user32.dll")> _
    Public Shared Function ReleaseCapture() As Boolean
    End Function
    <DllImport("user32.dll")> _
    Public Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function
    Private loading_window As frmLoading = Nothing
    Private Opacity_Action As OpacityAction = OpacityAction.Loading
    Const WM_SYSCOMMAND As Integer = &H112
    Public Sub New()
        InitializeComponent()
        ' LoadHTML's thread, started in Load, Invokes on this form: the handle must exist before
        ' Show, as Mono sets it only after Load has run.
        Me.CreateHandle()
    End Sub
    Public Sub ChangeLanguageText()
        btnClose.Title = Lang.btnClose
        Lang.Layout.Align2RightWindow(Me.MyForm1, btnClose, btnDownloadThisVideo, Nothing, Nothing, Nothing)
    End Sub
    Private Sub ShowLoadingWindow()
        Me.Invoke(Me.DoSomething, "show_loading_window", Nothing)
    End Sub
    Private Sub CloseLoadingWindow()
        Try
            Me.Invoke(Me.DoSomething, "close_loading_window", Nothing)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The first close request is cancelled so the timer can fade the form out; once opacity drops
    ''' to one step or less, the timer's own Close call passes through here with Cancel left False.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Opacity_Action = OpacityAction.Closing
        Me.TimerOpacity.Enabled = True
        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub
    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            ' The fade-in stops without applying the step that would reach the maximum; with an
            ' illustrative step of 0.1 and a maximum of 1.0, opacity goes 0.85 to 0.95, then 1.05
            ' is rejected and it stays at 0.95.
            Case OpacityAction.Loading
                Dim newOpacity As Double = Me.Opacity + Func.OpacityStep
                If newOpacity >= Func.OpacityMax Then
                    Me.TimerOpacity.Enabled = False
                Else
                    Me.Opacity = newOpacity
                End If
            Case OpacityAction.Closing
                Me.Opacity -= Func.OpacityStep
                If Me.Opacity <= Func.OpacityStep Then
                    Me.TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub
    Private Sub btnResize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResize.MouseDown
        ' Capture is released first so the mouse input is no longer held by the button and the
        ' system command sent to the form can track the drag.
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, &H8 + &HF000, 0)
    End Sub

#End Region

    Public Property CurrentYouTubeEntry() As SearchInfo.VideoEntry
    Public Property CurrentPlayVideoID() As String = ""
    Public Property CurrentPlayVideoTitle() As String = ""
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    ''' <summary>
    ''' Runs on the UI thread through Invoke, dispatching on the action string; an unrecognised
    ''' action does nothing, and any exception is logged and shown to the user.
    ''' </summary>
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Try
            Select Case ActionType
                Case "show_error_message"
                    Dim msg As String = Args.ToString
                    Tools.MsgBox.Show(msg, MsgboxType.Critical, False, False)
                Case "show_loading_window"
                    Try
                        If Me.loading_window Is Nothing Then
                            Me.loading_window = New frmLoading
                        End If
                        With Me.loading_window
                            ' Centres the loading window over this form; for example Left 100,
                            ' Width 900 and a loading width of 300 give 100 + 300 = 400.
                            .Left = Me.Left + (Me.Width - .Width) / 2
                            .Top = Me.Top + (Me.Height - .Height) / 2
                            .Owner = Me
                            Tools.Shadow.CancelWindowShadow(Me.loading_window.Handle)
                            .Show()
                        End With
                    Catch ex As Exception
                        Tools.log(ex.ToString, True)
                    End Try

                Case "close_loading_window"
                    Try
                        If Not loading_window Is Nothing Then
                            loading_window.Close()
                            loading_window = Nothing
                            Tools.Shadow.SetWindowShadow(frmMain.Handle)
                        End If

                    Catch ex As Exception
                        Tools.log(ex.ToString, True)
                    End Try
                Case "load_html"
                    ' Args holds the raw related-videos response fetched by LoadHTML.
                    Dim relatedXml As String = Args.ToString
                    Dim search As SearchInfo = VideoSearch.ParseYouTubeDataXML(relatedXml)
                    Dim items As New StringBuilder
                    For Each _entry As SearchInfo.VideoEntry In search.Entrys
                        Dim strViews As String = ""
                        ' Entries without a view count show only the duration in their caption.
                        If Not _entry.Statistics.viewCount = "" Then
                            strViews = "views: " & _entry.Statistics.viewCount
                        End If
                        ' Every field is HTML-encoded before insertion, and the vid attribute
                        ' carries the video id for the page's script.
                        items.Append(String.Format("<li><a href=""javascript:void(0);"" vid=""{0}"" title=""{2}""><img src=""{1}"" title=""{3} | {2}""/></a><div class=""duration"">{3} {4}</div></li>", HtmlText(_entry.VideoID), HtmlText(_entry.ImageURL), HtmlText(_entry.Title), HtmlText(_entry.Duration), HtmlText(strViews)))
                    Next
                    Dim playerObject As String = Tools.GetStringFromStream(Tools.GetResource("swfObject.txt"))
                    playerObject = playerObject.Replace("{width}", 842)
                    playerObject = playerObject.Replace("{height}", 480)
                    ' The video id is URI-escaped here because it lands inside the player object
                    ' rather than in HTML text.
                    playerObject = playerObject.Replace("{video_id}", Uri.EscapeDataString(Me.CurrentYouTubeEntry.VideoID))
                    Dim strhtml As String = Tools.GetStringFromStream(Tools.GetResource("player.html"))
                    strhtml = strhtml.Replace("{video_items}", items.ToString)
                    strhtml = strhtml.Replace("{init_video_title}", HtmlText(Me.CurrentYouTubeEntry.Title.Trim))
                    strhtml = strhtml.Replace("{init_video_object}", playerObject)
                    ' A random file name gives each load its own page in the temp directory, so
                    ' earlier pages are not overwritten.
                    Dim path As String = Config.dirTemp & "\" & IO.Path.GetRandomFileName & ".html"
                    IO.File.WriteAllText(path, strhtml)
                    Me.WebBrowser1.Navigate(path)
            End Select
        Catch ex As Exception
            Tools.log(ex.ToString, True)
            Tools.MsgBox.Show(ex.Message, MsgboxType.Critical, False, False)
        End Try
    End Sub
    Private Shared Function HtmlText(ByVal value As Object) As String
        Return WebUtility.HtmlEncode(Convert.ToString(value))
    End Function
    ''' <summary>
    ''' Runs on the worker thread started in Load, so every UI change goes through Invoke; when the
    ''' entry is Nothing or has no related URL, nothing here closes the loading window.
    ''' </summary>
    Private Sub LoadHTML()
        Try
            If Not Me.CurrentYouTubeEntry Is Nothing Then
                Me.MyForm1.Title = Me.CurrentYouTubeEntry.Title
                Me.CurrentPlayVideoID = Me.CurrentYouTubeEntry.VideoID
                Me.CurrentPlayVideoTitle = Me.CurrentYouTubeEntry.Title
                Dim url As String = Me.CurrentYouTubeEntry.RelatedURL
                If Not url = "" Then
                    Dim result As String = GarvoVia.EasyHttp.Send(url)
                    ' An empty response or one starting with "Exception:" or "Error:" counts as a
                    ' failed request, and its text is shown as the error message.
                    If result = "" Or result.StartsWith("Exception:") Or result.StartsWith("Error:") Then
                        Me.Invoke(Me.DoSomething, "show_error_message", result)
                    Else
                        Me.Invoke(Me.DoSomething, "load_html", result)
                    End If
                    CloseLoadingWindow()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmYouTubePlayer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Exposes this form's public members, such as ShowCurrentVideoID, to script in the hosted
        ' page.
        Me.WebBrowser1.ObjectForScripting = Me
        Dim html As String = Tools.GetStringFromStream(Tools.GetResource("init_web_page.html"))
        Dim path As String = Tools.GetURLFromFilePath(Config.dirWebResource)
        html = html.Replace("{ImagePath}", path)
        Me.WebBrowser1.DocumentStream = Tools.GetStreamFromString(html)
        ' The worker's Invoke calls wait until the UI thread pumps messages again, so
        ' ShowLoadingWindow below, a same-thread call, runs before the worker can close the
        ' window.
        Dim loadThread As New Threading.Thread(AddressOf LoadHTML)
        loadThread.Start()
        ChangeLanguageText()
        ShowLoadingWindow()
    End Sub
#Region "界面操作"
    Private Sub btnClose_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MyClick
        Me.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Public so page script can report which video is playing; it changes the id and title that
    ''' the download button uses.
    ''' </summary>
    Public Sub ShowCurrentVideoID(ByVal vid As String, ByVal vtitle As String)
        Me.CurrentPlayVideoID = vid
        Me.CurrentPlayVideoTitle = vtitle
        Me.MyForm1.Title = vtitle
    End Sub
    Private Sub btnDownloadThisVideo_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadThisVideo.MyClick
        ' Both the watch URL and the thumbnail URL are built from CurrentPlayVideoID, so they
        ' follow whichever video was last reported.
        Dim url As String = "http://www.youtube.com/watch?v=" & Me.CurrentPlayVideoID
        Dim imgUrl As String = "http://i.ytimg.com/vi/" & Me.CurrentPlayVideoID & "/default.jpg"
        With frmMain.PanelDownload1
            If .IsExistURL(url) = False Then
                If .AddToDownload(DownloadType.URL, url, Me.CurrentPlayVideoTitle, Nothing, "", "", "", imgUrl) Then
                    If Config.DownloadShowTipsSearch Then
                        Dim pt As Point = Me.PointToScreen(Me.btnDownloadThisVideo.Location)
                        Dim AddSuccess As New frmAdd2DownloadSuccess
                        With AddSuccess
                            ' Places the tip above the button; for example pt.X 500, tip width 200
                            ' and button width 40 give 500 - 200 + 20 + 20 = 340.
                            .Left = pt.X - .Width + Me.btnDownloadThisVideo.Width / 2 + 20
                            .Top = pt.Y - .Height + Me.btnDownloadThisVideo.Height / 2
                            .Orientation = Orientation.Bottom
                            .Owner = frmMain
                            .ShowDialog()
                        End With
                        ' The tip keeps appearing until the user ticks its check box, which turns
                        ' the setting off.
                        Config.DownloadShowTipsSearch = Not AddSuccess.isChecked
                        AddSuccess.Dispose()
                        AddSuccess = Nothing
                    End If
                End If
            Else
                Tools.MsgBox.Show(Lang.commDuplicateDownload.Replace("[#Title#]", Me.CurrentPlayVideoTitle))
            End If
        End With
    End Sub

    Private Sub frmYouTubePlayer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.TimerOpacity.Enabled = True
    End Sub
End Class
