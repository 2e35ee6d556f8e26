' Shows one show's details and its episode list, filled from one of two sources chosen by
' ShowsInfo.WhichWeb, and sends the ticked episodes to the main form's download panel. For
' ShowsFromWeb.Animefreak the constructor builds one checkbox per episode at once; for YouTube the
' Shown handler starts a worker thread that fetches seasons, and picking a season fetches pages of
' clips that are appended to the panel, with a "get more" control while pages remain. Worker
' threads never build controls themselves: they pass an action string and a payload through Invoke
' or BeginInvoke to the Do_Something dispatcher, which runs on the UI thread. The show picture is
' loaded on its own thread, preferring cached files over downloads, and saves what it downloads. A
' timer fades the form in after it is shown and fades it out before it closes.
Imports System.IO
Imports System.Threading
Imports EpisodeDownloader.Shows
Imports EpisodeDownloader.Tools
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices


Partial Public Class frmEpisodeLists
    ''' <summary>
    ''' Releasing mouse capture before sending the WM_SYSCOMMAND message lets the window manager
    ''' take over the drag that began on the button.
    ''' </summary>
    <DllImport("user32.dll")>
    Public Shared Function ReleaseCapture() As Boolean
    End Function
    <DllImport("user32.dll")>
    Public Shared Function SendMessage(hwnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer) As Boolean
    End Function
    ''' <summary>
    ''' Set once in the constructor and read by every branch that switches on WhichWeb;
    ''' FetchYouTubeImageFromUrl later writes ImageBigUrl into it.
    ''' </summary>
    Public Property ShowsInfo As Shows.Show = Nothing
    Public Property YouTubeSeasonInfo As Shows.YouTubeSeasonInfo = Nothing
    ''' <summary>
    ''' Created only in the YouTube branch of the constructor, so it stays Nothing for Animefreak
    ''' shows and only YouTube paths use it.
    ''' </summary>
    Private FetchYouTube As Shows.FetchYouTube = Nothing
    Const WM_SYSCOMMAND As Integer = &H112

    'show loading window
    Dim loading_window As frmLoading = Nothing

    ''' <summary>
    ''' Turns a press on the resize button into a system command sent to this form's handle, so the
    ''' window manager tracks the pointer instead of this code.
    ''' </summary>
    Private Sub btnResize_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnResize.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, &HF008, 0)
    End Sub

    ''' <summary>
    ''' Sets the localized captions, lets Lang.Layout place the controls, then pins the bottom row:
    ''' for example MyForm1 height 500 and btnClose height 30 give both buttons a Top of 462 and the
    ''' check-all box 466.
    ''' </summary>
    Private Sub ChangeLanguageText()

        Me.Icon = My.Resources.logo
        Me.Text = Lang.episodeList
        Me.MyForm1.Title = Me.Text

        Me.lblSeasons.Text = Lang.episodeSeasons & MaoHao

        Me.cbCheckAll.Title = Lang.commCheckAll
        Me.btnDownloadChecked.Title = Lang.btnDownloadChecked
        Me.btnClose.Title = Lang.btnClose

        Lang.Layout.Align2RightWindow(Me.MyForm1, Me.btnClose, Me.btnDownloadChecked, Nothing, Nothing, Nothing)
        Lang.Layout.DoLayout(Me.lblSeasons, Me.cmbYouTubeSeasons, Nothing, Nothing, Nothing, Nothing, Nothing)

        Me.btnClose.Top = Me.MyForm1.Height - Me.btnClose.Height - 8
        Me.btnDownloadChecked.Top = Me.btnClose.Top
        Me.cbCheckAll.Top = Me.btnDownloadChecked.Top + 4

    End Sub

    ''' <summary>
    ''' Invoke is synchronous and marshals to the UI thread, so this can be called from a worker
    ''' thread and the loading window exists when it returns.
    ''' </summary>
    Private Sub ShowLoadingWindow()
        Me.Invoke(Me.DoSomething, "show_loading_window", Nothing)
    End Sub

    ''' <summary>
    ''' Any exception from Invoke is swallowed, because this runs both from the closing handler and
    ''' from worker threads, where the form's handle may already be gone.
    ''' </summary>
    Private Sub CloseLoadingWindow()
        Try
            Me.Invoke(Me.DoSomething, "close_loading_window", Nothing)
        Catch ex As Exception
        End Try
    End Sub

    'delegates that great way start invoke another thread
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    ''' <summary>
    ''' One delegate instance serves every cross-thread call; ActionType picks the branch and Args
    ''' carries that action's payload, whose type each branch assumes.
    ''' </summary>
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)
    ''' <summary>
    ''' Always runs on the UI thread; an action string that matches no Case does nothing.
    ''' </summary>
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Try
            Select Case ActionType
                Case "show_error_message"
                    ' Joins the fixed no-result text with the fetcher's own error text on a new
                    ' line.
                    Tools.MsgBox.Show(Lang.searchNoResult & vbCrLf & Me.FetchYouTube.ErrorMsg, MsgboxType.Critical, False, False)

                Case "show_loading_window"
                    Try
                        ' Created lazily and reused while it stays open; it is set back to Nothing
                        ' when closed.
                        If loading_window Is Nothing Then
                            loading_window = New frmLoading
                        End If

                        With loading_window
                            ' Centers the loading window over this form: Left 100, Width 800 and a
                            ' loading width of 200 give 100 + 300 = 400.
                            .Left = Me.Left + (Me.Width - .Width) / 2
                            .Top = Me.Top + (Me.Height - .Height) / 2
                            ' Owning it keeps the loading window above this form while it is
                            ' shown.
                            .Owner = Me
                            Shadow.CancelWindowShadow(loading_window.Handle)
                            .Show()
                        End With

                    Catch ex As Exception
                        log(ex.ToString, True)
                    End Try

                Case "close_loading_window"
                    Try
                        If loading_window Is Nothing = False Then
                            loading_window.Close()
                            ' A closed modeless form is disposed and cannot be shown again, so
                            ' clearing the field makes the next show create a new one.
                            loading_window = Nothing

                            Shadow.SetWindowShadow(My.Forms.frmMain.Handle)

                        End If

                    Catch ex As Exception
                        log(ex.ToString, True)
                    End Try

                Case "add_episodes_result_into_panel"
                    Try
                        ' Args is the fetcher's YouTubeClipsInfos array, passed by
                        ' FetchYouTubeEpisodesFromSeasonDone.
                        Dim episodesinfo() As YouTubeClipsInfo = Args
                        Dim newItems() As ctl_search_item = Nothing
                        Dim newItemCount As Integer = 0

                        For Each episodeinfo As YouTubeClipsInfo In episodesinfo
                            With episodeinfo
                                ' The item array grows by one slot per clip, so it ends with
                                ' exactly as many items as there are clips.
                                ReDim Preserve newItems(newItemCount)
                                newItems(newItemCount) = New ctl_search_item(.Url, .Title, .ImageUrl, .Views)
                                With newItems(newItemCount)
                                    .Duration = episodeinfo.Duration
                                    .ShowCheckbox = True
                                    .SearchType = SearchType.Video
                                    ' These handlers let the form keep a single selection and
                                    ' clear hover marks across all items.
                                    AddHandler .SelectedChanged, AddressOf SearchItemSelectedChanged
                                    AddHandler .MyMouseEnter, AddressOf SearchItemMouseEntered
                                End With
                                newItemCount += 1
                            End With
                        Next

                        With Me.Panel_EpisodeLists
                            .AutoScroll = False
                            .VerticalScroll.Visible = False
                            .SuspendLayout()
                            ' LoadNewSeason is True after a season change, so the panel is
                            ' replaced; after Get More it is False and the new page is appended.
                            If Me.FetchYouTube.LoadNewSeason Then
                                .Controls.Clear()
                            Else
                                'remove the Get More control
                                For Each con As Control In .Controls
                                    ' Only one Get More control is ever added, and leaving the
                                    ' loop right after Remove avoids enumerating a collection that
                                    ' was just changed.
                                    If con.GetType.Name = "ctl_get_more" Then
                                        .Controls.Remove(con)
                                        Exit For
                                    End If
                                Next

                            End If
                            .Controls.AddRange(newItems)
                            .ResumeLayout()
                        End With

                        'show image
                        For Each searchitem As ctl_search_item In newItems
                            ' Images start loading only after the items are in the panel.
                            searchitem.LoadImageFromURL()
                        Next

                        'show the get more button if the last page is not reached
                        If Me.FetchYouTube.CurrentFetchYouTubeSeasonInfo.currentPage < Me.FetchYouTube.CurrentFetchYouTubeSeasonInfo.pagesCount Then
                            Dim ctlgetmore As New ctl_get_more
                            AddHandler ctlgetmore.MyClick, AddressOf btnGetMore_Click
                            Me.Panel_EpisodeLists.Controls.Add(ctlgetmore)
                        End If

                        'show scrollbar if necessory
                        Me.ShowOrHideScrollBar()

                    Catch ex As Exception
                        log(ex.ToString, True)
                    End Try

                Case "show_image"
                    Try
                        ' Payload built by LoadImageFromURL, holding the downloaded image under
                        ' "image" and its cache path under "save_file".
                        Dim result As SortedList = DirectCast(Args, SortedList)
                        Dim bm As Image = result.Item("image")
                        Dim savefile As String = result.Item("save_file")

                        Me.picImage.Image = bm
                        ' Saving to the cache path means the next time this show is opened the
                        ' File.Exists branch is taken instead of a download.
                        bm.Save(savefile)

                    Catch ex As Exception
                        log(ex.ToString, True)
                    End Try
            End Select
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the source-specific part of the form from the given show; YouTube content arrives
    ''' later from the Shown handler.
    ''' </summary>
    Public Sub New(ByVal ShowInfo As Shows.Show)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ShowsInfo = ShowInfo

        ' Both detail panels start hidden; Animefreak shows its panel here, YouTube in the Shown
        ' handler.
        Me.PanelAnimefreakDetail.Visible = False
        Me.PanelYouTubeDetail.Visible = False

        Try

            With ShowsInfo
                Me.lblTitle.Text = .Title

                Select Case ShowsInfo.WhichWeb

                    Case ShowsFromWeb.Animefreak
                        Dim EpisodeCounts As Integer = 0
                        ' A show with no Episodes array displays a count of 0 and gets no
                        ' checkboxes.
                        If Not .Episodes Is Nothing Then
                            EpisodeCounts = .Episodes.Length
                        End If
                        Me.lblAnimefreakEpisodeCounts.Text = Lang.episodeEpisodes & ":  " & EpisodeCounts
                        Me.lblAnimefreakGenre.Text = Lang.episodeGenre & ":  " & .Genre
                        Me.lblAnimefreakCategory.Text = Lang.episodeCategory & ":  " & .Category
                        Me.lblAnimefreakAgeRating.Text = Lang.episodeAgeRating & ":  " & .AgeRating

                        Me.PanelAnimefreakDetail.Visible = True

                        If Not .Episodes Is Nothing Then
                            For Each episode As Shows.Episode In .Episodes
                                Dim downloadbtn As New ctl_checkbox
                                With downloadbtn
                                    ' URL and file are packed into Tag as "URL|File" and split
                                    ' back on "|" in btnDownloadChecked_MyClick.
                                    .Tag = episode.URL & "|" & episode.File
                                    .Title = episode.Title
                                    ' Fixed width, which ShowOrHideScrollBar relies on when it
                                    ' uses the first control to count columns.
                                    .Width = 360
                                    AddHandler .CheckedChanged, AddressOf Me.ItemCheckedChanged
                                End With
                                Me.Panel_EpisodeLists.Controls.Add(downloadbtn)
                            Next
                        End If

                        ' AutoSize makes picImage's height follow the image, which
                        ' LoadImageFromURL uses to place the detail panel below it.
                        Me.picImage.SizeMode = PictureBoxSizeMode.AutoSize
                    Case ShowsFromWeb.YouTube

                        Me.lblYouTubeEpisodeCount.Text = Lang.episodeEpisodes & ":  " & .EpisodeCount
                        Me.lblYouTubeYear.Text = Lang.episodeYear & ":  " & .Year
                        Me.lblYouTubeCategory.Text = Lang.episodeCategory & ":  " & .Category
                        Me.lblYouTubeDesc.Text = Lang.episodeDescription & ":  "
                        Me.lblYouTubeSubscribers.Text = Lang.episodeSubscribers & ":  "

                        ' The fetcher reports through two events: a found image URL reruns the
                        ' image loader, and a finished page is marshalled into the panel.
                        Me.FetchYouTube = New Shows.FetchYouTube
                        AddHandler Me.FetchYouTube.FetchYouTubeImageUrlDone, AddressOf FetchYouTubeImageFromUrl
                        AddHandler Me.FetchYouTube.FetchYouTubeEpisodesFromSeasonDone, AddressOf FetchYouTubeEpisodesFromSeasonDone

                End Select
            End With

            ' Sizes the custom scrollbar for whatever the source branch already added.
            Me.ShowOrHideScrollBar()

            ' The image thread may Invoke before ShowDialog, so the window handle must exist.
            Me.CreateHandle()
            ' For YouTube, ImageBigUrl may still be empty on this first run, and
            ' FetchYouTubeImageFromUrl starts the loader again once the URL is known.
            Dim td As New Thread(AddressOf LoadImageFromURL)
            td.Start()
            Me.ChangeLanguageText()
        Catch ex As Exception
            log(ex.ToString, True)
        End Try

        ' Attached by hand rather than with Handles; LoadYouTubeEpisodes setting SelectedIndex
        ' fires it and starts the first season's fetch.
        AddHandler Me.cmbYouTubeSeasons.SelectedIndexChanged, AddressOf cmbYouTubeSeasons_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and picks the picture source in order: cached big file, otherwise a
    ''' download of the big URL, with the small cached file or small URL as fallback.
    ''' </summary>
    Private Sub LoadImageFromURL()

        Try
            Select Case ShowsInfo.WhichWeb
                Case ShowsFromWeb.Animefreak
                    With ShowsInfo
                        ' A cached big image wins and no download is made.
                        If File.Exists(.ImageBigFile) Then
                            Me.picImage.Image = GetImageFromFile(.ImageBigFile)
                        Else
                            If File.Exists(.ImageFile) Then
                                ' The small cached image is shown at once as a placeholder while
                                ' the big one downloads.
                                Me.picImage.Image = GetImageFromFile(.ImageFile)
                            End If
                            Dim bm As Image = GetImageFromUrl(.ImageBigUrl)
                            If Not bm Is Nothing Then
                                Dim ShowImage As New SortedList
                                ShowImage.Add("image", bm)
                                ShowImage.Add("save_file", .ImageBigFile)
                                ' Downloaded images go through the dispatcher so the PictureBox is
                                ' set and the file saved on the UI thread.
                                Me.Invoke(Me.DoSomething, "show_image", ShowImage)
                            Else
                                ' When the big download yields nothing, fall back to the small
                                ' cached file, or else download the small URL.
                                If File.Exists(.ImageFile) Then
                                    Me.picImage.Image = GetImageFromFile(.ImageFile)
                                Else
                                    bm = GetImageFromUrl(.ImageUrl)

                                    Dim ShowImage As New SortedList
                                    ShowImage.Add("image", bm)
                                    ShowImage.Add("save_file", .ImageFile)
                                    Me.Invoke(Me.DoSomething, "show_image", ShowImage)
                                End If
                            End If
                        End If
                    End With

                    ' Places the detail panel 10 pixels below the picture: Top 20 and Height 300
                    ' give 330.
                    Me.PanelAnimefreakDetail.Top = Me.picImage.Top + Me.picImage.Height + 10
                Case ShowsFromWeb.YouTube
                    With ShowsInfo
                        If File.Exists(.ImageBigFile) Then
                            Me.picImage.Image = GetImageFromFile(.ImageBigFile)
                        Else
                            ' The small cached file is used only while no big URL is known; once
                            ' ImageBigUrl is set, the big image is downloaded instead.
                            If File.Exists(.ImageFile) And .ImageBigUrl = "" Then
                                Me.picImage.Image = GetImageFromFile(.ImageFile)
                            Else
                                ' With an empty ImageBigUrl nothing is downloaded here, and the
                                ' picture waits for the rerun started by FetchYouTubeImageFromUrl.
                                If .ImageBigUrl <> "" Then
                                    Dim bm As Image = GetImageFromUrl(.ImageBigUrl)
                                    Dim ShowImage As New SortedList
                                    ShowImage.Add("image", bm)
                                    ShowImage.Add("save_file", .ImageBigFile)
                                    Me.Invoke(Me.DoSomething, "show_image", ShowImage)
                                End If
                            End If
                        End If
                    End With
                    ' Placed by the same 10-pixel rule as the Animefreak panel.
                    Me.PanelYouTubeDetail.Top = Me.picImage.Top + Me.picImage.Height + 10
            End Select

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Handler for the fetcher's image-URL event: it stores the URL in ShowsInfo, then reruns the
    ''' loader on a new thread so the download does not block the caller.
    ''' </summary>
    Private Sub FetchYouTubeImageFromUrl()

        Try

            ShowsInfo.ImageBigUrl = Me.FetchYouTube.ImageUrl

            Dim td As New Thread(AddressOf LoadImageFromURL)
            td.Start()

        Catch ex As Exception
            log(ex.ToString, True)
        End Try

    End Sub

    Private Sub FetchYouTubeEpisodesFromSeasonDone()
        Try

            ' BeginInvoke does not wait, so the fetching thread goes on while the UI thread builds
            ' the items from the array reference.
            Me.BeginInvoke(Me.DoSomething, "add_episodes_result_into_panel", Me.FetchYouTube.YouTubeClipsInfos)

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread started in Shown: Start fetches the channel synchronously, then
    ''' the description, subscriber count and season list are read from the fetcher.
    ''' </summary>
    Private Sub LoadYouTubeEpisodes()
        Try
            Me.FetchYouTube.BaseUrl = Me.ShowsInfo.URL
            Me.FetchYouTube.Start()

            'count of seasons
            With FetchYouTube
                Me.lblYouTubeDesc.Text = Lang.episodeDescription & ":  " & vbCrLf & .Description
                Me.lblYouTubeSubscribers.Text = Lang.episodeSubscribers & ":  " & .Subscribers
                ' A Nothing season list is the failure signal, which leads to the error message.
                If Not FetchYouTube.YouTubeSeasonInfos Is Nothing Then
                    With Me.cmbYouTubeSeasons
                        Dim SeasonStr As String
                        .Items.Clear()
                        .BeginUpdate()
                        For Each SeasonInfo As Shows.YouTubeSeasonInfo In FetchYouTube.YouTubeSeasonInfos
                            ' Each entry reads like "3 => Title (12 videos)", in the same order as
                            ' YouTubeSeasonInfos, so the combo index doubles as the list index.
                            SeasonStr = String.Format("{0} => {1} ({2} videos)", SeasonInfo.seasonID, SeasonInfo.seasonTitle, SeasonInfo.videosCount)
                            .Items.Add(SeasonStr)
                        Next
                        If .Items.Count > 0 Then
                            ' Setting the index raises SelectedIndexChanged, which starts fetching
                            ' the first season.
                            .SelectedIndex = 0
                            ' A single season leaves nothing to choose, so the combo is disabled;
                            ' an empty list disables it too.
                            If .Items.Count = 1 Then
                                .Enabled = False
                            Else
                                .Enabled = True
                            End If
                        Else
                            .Enabled = False
                        End If
                        .EndUpdate()

                    End With

                    ' The loading window closes once seasons are listed, before any episodes
                    ' arrive.
                    Me.CloseLoadingWindow()

                Else
                    'show error message

                    Me.Invoke(Me.DoSomething, "show_error_message", Nothing)

                    Me.CloseLoadingWindow()

                End If
            End With
        Catch ex As Exception
            ' The loading window is closed on failure as well, so it never stays up after an
            ' exception.
            Me.CloseLoadingWindow()
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Selecting a season points the fetcher at it, resets paging and fetches its first page on a
    ''' new thread.
    ''' </summary>
    Private Sub cmbYouTubeSeasons_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If Me.cmbYouTubeSeasons.SelectedIndex < 0 Then Exit Sub
            Me.FetchYouTube.CurrentFetchYouTubeSeasonInfo = Me.FetchYouTube.YouTubeSeasonInfos(Me.cmbYouTubeSeasons.SelectedIndex)
            ' Page 1 with LoadNewSeason True makes the result branch clear the panel rather than
            ' append.
            Me.FetchYouTube.CurrentFetchYouTubeSeasonInfo.currentPage = 1
            Me.FetchYouTube.LoadNewSeason = True
            Dim td As New Thread(AddressOf Me.FetchYouTube.GetYouTubeEpisodesFromSeason)
            td.Start()
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next page of the current season and fetches it with LoadNewSeason False, so the
    ''' results are appended.
    ''' </summary>
    Private Sub btnGetMore_Click(ByVal sender As ctl_get_more, ByVal e As EventArgs)
        Try
            Me.FetchYouTube.CurrentFetchYouTubeSeasonInfo.currentPage += 1
            Me.FetchYouTube.LoadNewSeason = False
            Dim td As New Thread(AddressOf Me.FetchYouTube.GetYouTubeEpisodesFromSeason)
            td.Start()
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Ticking any Animefreak checkbox enables the download button at once; unticking scans all of
    ''' them, so with two ticked and one cleared the button stays enabled.
    ''' </summary>
    Private Sub ItemCheckedChanged(ByVal sender As ctl_checkbox, ByVal e As EventArgs)
        Try
            If sender.Checked Then
                Me.btnDownloadChecked.isEnabled = True
            Else
                For Each i As ctl_checkbox In Me.Panel_EpisodeLists.Controls
                    If i.Checked Then
                        Me.btnDownloadChecked.isEnabled = True
                        Exit Sub
                    End If
                Next
                Me.btnDownloadChecked.isEnabled = False
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    Private Sub btnClose_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.MyClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds one Hashtable per chosen item with the keys "title", "url", "image" and "image_url",
    ''' then adds each to the main form's download panel.
    ''' </summary>
    Private Sub btnDownloadChecked_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadChecked.MyClick
        Try
            Dim DownloadInfo As New ArrayList

            With Panel_EpisodeLists
                Select Case Me.ShowsInfo.WhichWeb
                    Case ShowsFromWeb.YouTube
                        For Each i As Control In .Controls
                            ' The Get More control is skipped because every other child of the
                            ' panel is a ctl_search_item.
                            If Not i.GetType.Name = "ctl_get_more" Then
                                Dim item As ctl_search_item = i
                                With item
                                    ' For YouTube items Selected is what marks an item as chosen.
                                    If .Selected Then 'is checked
                                        Dim temp As New Hashtable
                                        temp.Add("title", .Title)
                                        temp.Add("url", .URL)
                                        temp.Add("image", .Image)
                                        temp.Add("image_url", .ImageUrl)
                                        DownloadInfo.Add(temp)
                                    End If
                                End With
                            End If
                        Next
                    Case ShowsFromWeb.Animefreak
                        For Each item As ctl_checkbox In .Controls
                            If item.Checked Then
                                ' Splits the "URL|File" tag written in the constructor; tag(0) is
                                ' the episode URL.
                                Dim tag() As String = item.Tag.ToString.Split("|")
                                Dim url As String = tag(0)
                                Dim img_url As String = tag(1)
                                Dim temp As New Hashtable
                                temp.Add("title", item.Title)
                                temp.Add("url", url)
                                ' Every Animefreak episode carries the show's picture and big
                                ' image URL, not a picture of its own.
                                temp.Add("image", Me.picImage.Image)
                                temp.Add("image_url", Me.ShowsInfo.ImageBigUrl)
                                DownloadInfo.Add(temp)
                            End If
                        Next
                End Select
            End With
            ' More than one item requires Reg.Registered; otherwise a message is shown and nothing
            ' is added, while a single item always goes through.
            If DownloadInfo.Count > 1 Then
                'need deluxe key
                If Not Reg.Registered Then
                    Tools.MsgBox.Show(Lang.searchOnlyDeluxeDownloadAllEpisodes, MsgboxType.Critical, False, True)
                    Exit Sub
                End If
            End If

            Dim add_flag As Boolean = False
            For Each i As Hashtable In DownloadInfo
                Dim title As String = i.Item("title")
                Dim dl_url As String = i.Item("url")
                Dim img As Image = i.Item("image")
                Dim img_url As String = i.Item("image_url")
                ' A URL already in the list shows the duplicate message for that title and skips
                ' only that item.
                If Not My.Forms.frmMain.PanelDownload1.IsExistURL(dl_url) Then
                    ' YouTube items are queued as DownloadType.URL and Animefreak items as
                    ' DownloadType.Episode.
                    If Me.ShowsInfo.WhichWeb = ShowsFromWeb.YouTube Then
                        My.Forms.frmMain.PanelDownload1.AddToDownload(DownloadType.URL, dl_url, title, img, "", "", "", img_url)
                    Else
                        My.Forms.frmMain.PanelDownload1.AddToDownload(DownloadType.Episode, dl_url, title, img, "", "", "", img_url)
                    End If
                    ' Set when at least one item was queued, so the tip below is shown once per
                    ' click however many were added.
                    add_flag = True
                Else
                    Tools.MsgBox.Show(Lang.commDuplicateDownload.Replace("[#Title#]", title), MsgboxType.Critical, False, False)
                End If
            Next

            If add_flag Then
                ' The tip is shown modally above the download button, and ticking its checkbox
                ' turns DownloadShowTipsEpisode off for later clicks.
                If Config.DownloadShowTipsEpisode Then
                    'add auto success
                    Dim p As Point = Me.PointToScreen(Me.btnDownloadChecked.Location)
                    With New frmAdd2DownloadSuccess
                        ' Points the tip at the button: p.X 600, tip width 300 and button width
                        ' 100 give 600 - 300 + 50 + 20 = 370.
                        .Left = p.X - .Width + Me.btnDownloadChecked.Width / 2 + 20
                        .Top = p.Y - .Height + Me.btnDownloadChecked.Height / 2
                        .Orientation = Orientation.Bottom
                        .Owner = My.Forms.frmMain
                        .ShowDialog()
                        Config.DownloadShowTipsEpisode = Not .isChecked
                        .Dispose()
                    End With
                End If
            End If

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    Private Sub UC_Scrollbar1_Scroll() Handles UC_Scrollbar1.Scroll
        Try
            ' Copies the custom scrollbar's value into the panel; an out-of-range value throws and
            ' is ignored.
            Me.Panel_EpisodeLists.VerticalScroll.Value = Me.UC_Scrollbar1.Value
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Assumes a uniform grid sized by the first control: panel width 760 and items 360 wide with
    ''' margins of 3 give 2 per row, so 7 controls make 4 rows and 4 × (40 + 6) = 184 pixels.
    ''' </summary>
    Private Sub ShowOrHideScrollBar()
        Try
            With Me.Panel_EpisodeLists
                .AutoScroll = False
                .VerticalScroll.Visible = False
                If .Controls.Count > 0 Then
                    Dim con As Control = .Controls(0)
                    Dim items_per_row As Integer = Int(.Width / (con.Width + con.Margin.Left + con.Margin.Right))
                    Dim TotalRowCount As Integer = Math.Ceiling(.Controls.Count / items_per_row)
                    Dim TotalPanelHeight As Integer = (con.Height + con.Margin.Top + con.Margin.Bottom) * TotalRowCount
                    ' Content at least as tall as the panel shows the custom bar, with its Maximum
                    ' being the overflow, for example 184 - 150 = 34.
                    If TotalPanelHeight >= .Height Then
                        Me.UC_Scrollbar1.Visible = True
                        Me.UC_Scrollbar1.Maximum = TotalPanelHeight - .Height
                        .AutoScroll = True
                    Else
                        Me.UC_Scrollbar1.Visible = False
                    End If
                Else
                    Me.UC_Scrollbar1.Visible = False
                End If
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the check-all state to every item of the current source and lets it alone decide
    ''' whether the download button is enabled.
    ''' </summary>
    Private Sub cbCheckAll_CheckedChanged(send As ctl_checkbox, e As System.EventArgs) Handles cbCheckAll.CheckedChanged
        Try
            With Me.Panel_EpisodeLists
                .SuspendLayout()
                Select Case Me.ShowsInfo.WhichWeb
                    Case ShowsFromWeb.Animefreak
                        For Each i As ctl_checkbox In .Controls
                            i.Checked = Me.cbCheckAll.Checked
                        Next
                    Case ShowsFromWeb.YouTube
                        For Each i As Control In .Controls
                            If Not i.GetType.Name = "ctl_get_more" Then
                                With DirectCast(i, ctl_search_item)
                                    .Checked = Me.cbCheckAll.Checked
                                    ' Clearing the hover mark keeps the items' look in line with
                                    ' the new checked state.
                                    .MouseEntered = False
                                End With
                            End If
                        Next
                End Select
                If Me.cbCheckAll.Checked Then
                    Me.btnDownloadChecked.isEnabled = True
                Else
                    Me.btnDownloadChecked.isEnabled = False
                End If
                .ResumeLayout()
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Point is in screen coordinates; only when the custom bar is visible and the point is over
    ''' the panel does a wheel delta of 120 move the view 24 pixels, for example from 100 to 76.
    ''' </summary>
    Public Sub Mouse_Wheel(ByVal Point As Point, ByVal Delta As Integer)
        Try
            With Me.Panel_EpisodeLists
                If Me.UC_Scrollbar1.Visible Then
                    Dim rool_rect As Rectangle = New Rectangle(.Location.X, .Location.Y, .Width, .Height)
                    Dim Rect As Rectangle = Me.RectangleToScreen(rool_rect)
                    If Rect.Contains(Point) Then
                        .AutoScrollPosition = New Point(0, .VerticalScroll.Value - (Delta / 5))
                        If Me.UC_Scrollbar1.Visible Then
                            ' Copies the new panel position back so the custom bar follows the
                            ' wheel.
                            Me.UC_Scrollbar1.Value = .VerticalScroll.Value
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    Private Sub frmEpisodeLists_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Try
            Dim apoint As New Point(e.X, e.Y)
            ' Adding the form's Location moves the mouse point from the form's coordinates to the
            ' screen coordinates that Mouse_Wheel compares against.
            apoint.Offset(Me.Location.X, Me.Location.Y)
            Mouse_Wheel(apoint, e.Delta)
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the fade-in; for YouTube it also starts LoadYouTubeEpisodes on a worker thread and
    ''' shows the loading window until the seasons are listed.
    ''' </summary>
    Private Sub frmEpisodeLists_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Me.Opacity_Action = OpacityAction.Loading
            Me.TimerOpacity.Enabled = True

            Select Case Me.ShowsInfo.WhichWeb
                Case ShowsFromWeb.YouTube
                    Dim td As New Thread(AddressOf Me.LoadYouTubeEpisodes)
                    td.Start()
                    Me.PanelYouTubeDetail.Visible = True

                    Me.ShowLoadingWindow()
            End Select
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    '-------------Form Opacity Effect---------
    Dim Opacity_Action As OpacityAction = OpacityAction.Loading

    ''' <summary>
    ''' The first close request is cancelled and starts the fade-out; the timer calls Close again
    ''' once Opacity falls to OpacityStep or below, and that request passes.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Me.CloseLoadingWindow()
            Me.Opacity_Action = OpacityAction.Closing
            Me.TimerOpacity.Enabled = True
            If Me.Opacity > OpacityStep Then
                e.Cancel = True
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' While loading, opacity rises one step per tick and the timer stops before a step would reach
    ''' OpacityMax; while closing, it falls one step per tick and the form closes.
    ''' </summary>
    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim NewOpacity As Double = Me.Opacity + OpacityStep
                If NewOpacity >= OpacityMax Then
                    Me.TimerOpacity.Enabled = False
                Else
                    Me.Opacity = NewOpacity
                End If
            Case OpacityAction.Closing
                Me.Opacity -= OpacityStep
                If Me.Opacity <= OpacityStep Then
                    Me.TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Any added control enables the check-all box; nothing here disables it again when the panel
    ''' is cleared.
    ''' </summary>
    Private Sub Panel_EpisodeLists_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Panel_EpisodeLists.ControlAdded
        Me.cbCheckAll.Enabled = True
    End Sub

    ''' <summary>
    ''' When the pointer enters an item, every other item that is not selected loses its hover mark,
    ''' so at most the entered and selected items look highlighted.
    ''' </summary>
    Private Sub SearchItemMouseEntered(ByVal sender As ctl_search_item)
        With Me.Panel_EpisodeLists
            .SuspendLayout()
            For Each i As Control In .Controls
                Dim ctrlname As Type = i.GetType
                If ctrlname.Name <> "ctl_get_more" Then
                    If i IsNot sender Then
                        With DirectCast(i, ctl_search_item)
                            If Not .Selected Then
                                .MouseEntered = False
                            End If
                        End With
                    End If
                End If
            Next
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Keeps a single selection: selecting one item clears selection and hover on every other item
    ''' and enables download, while clearing a selection disables download.
    ''' </summary>
    Private Sub SearchItemSelectedChanged(ByVal sender As ctl_search_item, ByVal selected As Boolean)
        If selected Then
            With Me.Panel_EpisodeLists
                .SuspendLayout()
                For Each i As Control In .Controls
                    Dim ctrlname As Type = i.GetType
                    If ctrlname.Name <> "ctl_get_more" Then
                        If i IsNot sender Then
                            With DirectCast(i, ctl_search_item)
                                .Selected = False
                                .MouseEntered = False
                            End With
                        End If
                    End If
                Next
                .ResumeLayout()
                Me.btnDownloadChecked.isEnabled = True
            End With
        Else
            Me.btnDownloadChecked.isEnabled = False
        End If
    End Sub

    ''' <summary>
    ''' A click on empty panel space unchecks every YouTube item and disables download; Animefreak
    ''' checkboxes are left unchanged.
    ''' </summary>
    Private Sub Panel_EpisodeLists_Click(sender As System.Object, e As System.EventArgs) Handles Panel_EpisodeLists.Click
        Try
            With Panel_EpisodeLists
                .SuspendLayout()
                'uncheck all the items if clicking white space
                If Me.ShowsInfo.WhichWeb = ShowsFromWeb.YouTube Then
                    For Each i As Control In .Controls
                        If Not i.GetType.Name = "ctl_get_more" Then
                            With DirectCast(i, ctl_search_item)
                                .Checked = False
                                .MouseEntered = False
                            End With
                        End If
                    Next
                    Me.btnDownloadChecked.isEnabled = False
                End If
                .ResumeLayout()
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try

    End Sub


End Class
