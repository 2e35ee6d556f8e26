' Runs the search panel. A keyword, a pasted link, or a pick from the letter or category lists
' starts a search, and the results fill Panel_SearchResult as ctl_search_item tiles, followed by a
' ctl_get_more tile when more remain. Searches run in _StartSearch, on a worker thread when
' started by StartSearch or the get-more tile. It shares its state with the UI through fields such
' as SearchResult, TotalResultCount, SearchNextPage and current_search_type. It hands UI work to
' Do_Something through Invoke or BeginInvoke, naming the action to run. Do_Something builds the
' tiles, rebuilds the paging tile and recomputes the custom scrollbar, and Init must run first to
' fill the lists and create the loading window.
Imports System.IO

Partial Class PanelSearch

    ''' <summary>
    ''' Reapplies localized captions and lays out the header again after a language change. The
    ''' episode controls and the get-more caption are only touched when App.ShowEpisodes is on. The
    ''' search button is then placed 5 pixels left of btnOptions, and the key box is stretched to
    ''' end 5 pixels before it. For example, btnOptions.Left 600 and a button width of 80 put
    ''' btnSearch at 515, and with PanelSearchKey.Left 10 the box becomes 500 wide.
    ''' </summary>
    Public Sub ChangeLanguageText()
        btnSearch.Title = Lang.btnSearch
        btnDownloadAllVideos.Title = Lang.btnDownloadAll
        Me.ToolTip1.SetToolTip(Me.btnOptions, Lang.searchAdvanced)
        If App.ShowEpisodes = True Then
            ctl_search_type.ChangeLanguageText()
            Me.lblShowEpisodes.Text = String.Format("{0} ({1} {2}): ", Lang.episodeShowEpisodes, Shows.TotalCount_Episode, Lang.episodeEpisodes)

            With Me.Panel_SearchResult
                .SuspendLayout()
                Dim _control As Control
                Dim _type As Type
                ' The add routines remove the old get-more tile before adding a new one, so the
                ' loop stops at the first match.
                For Each _control In .Controls
                    _type = _control.GetType

                    If _type.Name = "ctl_get_more" Then
                        DirectCast(_control, ctl_get_more).Title = Lang.commGetMore
                        Exit For
                    End If
                Next
                .ResumeLayout()
            End With


            Lang.Layout.PlaceInRow(lblShowEpisodes, cmbEpisodeCat, lblOr, cmbEpisodeAZ, Nothing, Nothing, Nothing)
        End If
        btnSearch.Left = btnOptions.Left - btnSearch.Width - 5
        PanelSearchKey.Width = btnSearch.Left - PanelSearchKey.Left - 5
        Lang.Layout.Align2Right(ctl_line_bottom, btnDownloadAllVideos, Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Selects which branch _StartSearch runs. It is set by the type selector, the list handlers,
    ''' the get-more tile, and after each page of results is shown.
    ''' </summary>
    Private current_search_type As SearchType = SearchType.Episode
    ''' <summary>
    ''' _StartSearch also accepts "by_keywords", which StartSearch sets; the list handlers set the
    ''' other two values.
    ''' </summary>
    Private current_search_episode_type As String = "by_letter" ' "by_letter" | "by_category"
    ''' <summary>
    ''' Page size. Episode searches skip SearchNextPage * 50 matches, and the episode panel routine
    ''' stops after 50 tiles.
    ''' </summary>
    Private items_count_per_page As Integer = 50
    ''' <summary>
    ''' Do_Something is marshalled to the UI thread through this delegate, because search code runs
    ''' on worker threads.
    ''' </summary>
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)

    ''' <summary>
    ''' True while Init fills the letter and category lists, so their SelectedIndexChanged handlers
    ''' don't start a search for the initial selection.
    ''' </summary>
    Private isInit As Boolean = False
    ''' <summary>
    ''' Holds the latest video result between _StartSearch and the add_search_videos_into_panel
    ''' step, which clears it once the tiles are built.
    ''' </summary>
    Private SearchResult As GarvoVia.SearchInfo = Nothing
    ''' <summary>
    ''' Total matches for the current search, compared against the tile count to decide whether a
    ''' get-more tile is added.
    ''' </summary>
    Private TotalResultCount As Integer = 0
    Private HasSearched As Boolean = False


    ''' <summary>
    ''' Loads tile thumbnails off the UI thread. The page's tiles are parked in the shared results
    ''' property, then Load runs on a new thread, walks them and clears the property.
    ''' </summary>
    Private Class load_image_thread
        Public Shared Sub Load()
            Try
                ' An empty page hands over Nothing.
                For Each _item As ctl_search_item In If(results, {})
                    _item.LoadImageFromURL()
                Next
                results = Nothing
            Catch ex As Exception
                log(ex.ToString(), True)
            End Try
        End Sub
        Public Shared Property results() As ctl_search_item()
            Get
                Return _results
            End Get
            Set(ByVal value As ctl_search_item())
                _results = value
            End Set
        End Property
        Private Shared _results As ctl_search_item()
    End Class
    ''' <summary>
    ''' Dispatcher for all UI work requested by the search code, chosen by the ActionType string.
    ''' Args is only read by the episode action, which expects a SortedList of Shows.Show values;
    ''' the video action reads the SearchResult field instead. Unknown action names do nothing.
    ''' </summary>
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Select Case ActionType
            Case "show_advanced_search_options_button"
                btnOptions.Visible = True
            Case "show_error_message"
                frmMain.ActiveMe()
                MsgBox.Show(Lang.searchNoResult, MsgboxType.Critical, False, False)
            Case "show_loading_window"
                Try
                    ' Removes the shadow from the loading window before showing it; closing it
                    ' reapplies the shadow to frmMain.
                    Shadow.CancelWindowShadow(loading_window.Handle)
                    With loading_window
                        ' Centres the window over the result panel with a further 250-pixel shift,
                        ' and vertically over frmMain. For example, a panel width of 700 and a
                        ' window width of 200 give frmMain.Left + 250 + 250.
                        .Left = frmMain.Left + (Panel_SearchResult.Width - .Width) / 2 + 250
                        .Top = frmMain.Top + (frmMain.Height - .Height) / 2
                        .Show()
                    End With
                Catch ex As Exception
                    log(ex.ToString(), True)
                End Try
            Case "close_loading_window"
                Try
                    Shadow.SetWindowShadow(frmMain.Handle)
                    loading_window.Hide()
                Catch ex As Exception
                    log(ex.ToString(), True)
                End Try

            Case "add_search_videos_into_panel"
                ' SearchResult is Nothing when no video result is pending, and that case is
                ' reported as no results.
                If SearchResult IsNot Nothing Then
                    Try
                        Dim _PanelSearchResult As FlowLayoutPanel = Panel_SearchResult
                        ' Autoscroll is turned off and layout suspended while tiles are added;
                        ' ShowOrHideVerticalScroll later decides whether scrolling comes back.
                        _PanelSearchResult.AutoScroll = False
                        _PanelSearchResult.VerticalScroll.Visible = False
                        _PanelSearchResult.SuspendLayout()
                        ' Page 0 is a new search and replaces the panel contents; later pages
                        ' append after the existing tiles.
                        If SearchNextPage = 0 Then
                            _PanelSearchResult.Controls.Clear()
                        End If
                        Dim results As ctl_search_item()
                        Dim index As Integer = 0
                        ' Null entries and entries with an empty Link are skipped, so results can
                        ' hold fewer tiles than entries, and stays Nothing when none qualify.
                        For Each m As GarvoVia.SearchInfo.VideoEntry In SearchResult.Entrys
                            If m Is Nothing Then Continue For
                            With m
                                If .Link <> "" Then
                                    ' results grows by one slot per kept entry, and ReDim Preserve
                                    ' keeps the tiles already built.
                                    ReDim Preserve results(index)
                                    ' A pre-loaded image is used directly; otherwise the tile gets
                                    ' the URL, and its image is fetched later by
                                    ' load_image_thread.
                                    If m.Image IsNot Nothing Then

                                        results(index) = New ctl_search_item(.Link, .Title, .Image, .Pubdate)
                                    Else
                                        results(index) = New ctl_search_item(.Link, .Title, .ImageURL, .Pubdate)
                                    End If

                                    results(index).SearchType = SearchType.Video
                                    results(index).Duration = .Duration
                                    results(index).YouTubeEntry = m
                                    ' Every tile reports hover and selection back to the panel so
                                    ' the other tiles can be reset.
                                    AddHandler results(index).MyMouseEnter, AddressOf SearchItemMouseEntered
                                    AddHandler results(index).SelectedChanged, AddressOf SearchItemSelectedChanged


                                    index += 1

                                End If
                            End With
                        Next

                        If results IsNot Nothing Then
                            _PanelSearchResult.Controls.AddRange(results)
                        End If

                        Dim control_next As Control
                        Dim control_next_type As Type
                        ' The old get-more tile is removed after the new tiles are added, so the
                        ' new one ends up last. The loop exits right after Remove, because
                        ' continuing a For Each over a changed collection would fail.
                        For Each control_next In _PanelSearchResult.Controls
                            control_next_type = control_next.GetType

                            If control_next_type.Name = "ctl_get_more" Then
                                _PanelSearchResult.Controls.Remove(control_next)
                                Exit For
                            End If
                        Next


                        ' Counted after the get-more tile is removed, so this is the number of
                        ' result tiles.
                        frmMain.NavSearch.Count = _PanelSearchResult.Controls.Count

                        ' The next page number is the tile count divided by the page size, rounded
                        ' up. For example, 50 tiles give page 1, which _StartSearch turns into a
                        ' start of 50, and 73 tiles give page 2.
                        If TotalResultCount > _PanelSearchResult.Controls.Count Then
                            Dim _NextPage As Integer = Math.Ceiling(_PanelSearchResult.Controls.Count / Me.items_count_per_page)
                            Dim btnGetMore As New ctl_get_more
                            With btnGetMore
                                .SearchType = SearchType.Video
                                .NextPage = _NextPage


                                AddHandler .MyClick, AddressOf btnGetMore_Click
                            End With
                            _PanelSearchResult.Controls.Add(btnGetMore)
                        End If

                        _PanelSearchResult.ResumeLayout()
                        ShowOrHideVerticalScroll()
                        ' Cleared so that a later call without a new search shows the no-result
                        ' message.
                        SearchResult = Nothing

                        current_search_type = SearchType.Video
                        btnDownloadAllVideos.isEnabled = True

                        ' Thumbnails for this page are handed to a background thread, including
                        ' tiles that were created with an image.
                        load_image_thread.results = results
                        Dim _image_thread As New Threading.Thread(AddressOf load_image_thread.Load)
                        _image_thread.Start()

                        _PanelSearchResult = Nothing
                    Catch ex As Exception
                        log(ex.ToString(), True)
                    End Try

                Else
                    frmMain.ActiveMe()
                    MsgBox.Show(Lang.searchNoResult, MsgboxType.Critical, False, False)
                End If
            Case "add_search_episodes_into_panel"
                Try
                    ' Args is a SortedList keyed by title plus a random suffix, so it is ordered
                    ' by title. An empty list leaves the panel unchanged.
                    Dim result As SortedList = Args
                    If result.Count > 0 Then
                        Dim _PanelSearchResult As FlowLayoutPanel = Panel_SearchResult
                        _PanelSearchResult.AutoScroll = False
                        _PanelSearchResult.VerticalScroll.Visible = False
                        _PanelSearchResult.SuspendLayout()
                        If SearchNextPage = 0 Then
                            _PanelSearchResult.Controls.Clear()
                        End If
                        Dim results As ctl_search_item()
                        ' Zenvitor shows use their own episode count. Shows from the web show their
                        ' number of episodes followed by " episodes".
                        Dim episodes_count As String = 0
                        Dim index As Integer = 0
                        Dim IsPageFilled As Boolean = False
                        For Each m As DictionaryEntry In result

                            With DirectCast(m.Value, Shows.Show)
                                Dim _title As String = .Title
                                ' A non-blank category is shown on a second line, e.g. the title,
                                ' a line break, then "(Drama)".
                                If .Category.Trim() <> "" Then _title &= vbCrLf & "(" & .Category & ")"
                                Select Case .WhichWeb
                                    Case ShowsFromWeb.YouTube
                                        episodes_count = .EpisodeCount
                                    Case ShowsFromWeb.Animefreak
                                        If .Episodes IsNot Nothing Then
                                            episodes_count = .Episodes.Length & " episodes"
                                        End If
                                End Select

                                ' Each show gets a tile. The local image file is preferred, and
                                ' the URL constructor is the fallback when the file is missing or
                                ' won't load.
                                ReDim Preserve results(index)
                                If File.Exists(.ImageFile) Then
                                    Dim _Image As Image = GetImageFromFile(.ImageFile)
                                    If _Image IsNot Nothing Then
                                        results(index) = New ctl_search_item("episode", _title, _Image, episodes_count)
                                    End If
                                End If


                                If results(index) Is Nothing Then
                                    results(index) = New ctl_search_item("episode", _title, .ImageUrl, episodes_count)
                                End If
                                results(index).SearchType = SearchType.Episode
                                results(index).ShowInfo = DirectCast(m.Value, Shows.Show)
                                AddHandler results(index).MyMouseEnter, AddressOf SearchItemMouseEntered
                                AddHandler results(index).SelectedChanged, AddressOf SearchItemSelectedChanged

                                index += 1

                                ' Stops after 50 tiles. List entries beyond that are dropped here,
                                ' and the get-more tile fetches them again by page number.
                                IsPageFilled = False
                                If index >= items_count_per_page Then
                                    IsPageFilled = True
                                    Exit For
                                End If
                            End With

                        Next

                        current_search_type = SearchType.Episode
                        ' Download-all works only for video tiles, so it is turned off for episode
                        ' results.
                        btnDownloadAllVideos.isEnabled = False

                        Dim control_next As Control
                        Dim control_next_type As Type
                        ' Here the old get-more tile is removed before the new tiles are added, so
                        ' the count below covers result tiles only.
                        For Each control_next In _PanelSearchResult.Controls
                            control_next_type = control_next.GetType

                            If control_next_type.Name = "ctl_get_more" Then
                                _PanelSearchResult.Controls.Remove(control_next)
                                Exit For
                            End If
                        Next

                        _PanelSearchResult.Controls.AddRange(results)
                        frmMain.NavSearch.Count = _PanelSearchResult.Controls.Count


                        ' Same paging rule as for videos; for example, 100 tiles give page 2,
                        ' which skips 100 matches.
                        If TotalResultCount > _PanelSearchResult.Controls.Count Then
                            Dim _NextPage As Integer = Math.Ceiling(_PanelSearchResult.Controls.Count / Me.items_count_per_page)
                            Dim btnGetMore As New ctl_get_more
                            With btnGetMore
                                .SearchType = SearchType.Episode
                                .NextPage = _NextPage

                                AddHandler .MyClick, AddressOf btnGetMore_Click
                            End With
                            _PanelSearchResult.Controls.Add(btnGetMore)
                        End If

                        _PanelSearchResult.ResumeLayout()

                        ' Images are fetched on the UI thread here, and only for shows that have
                        ' no local image file.
                        For Each _item As ctl_search_item In results
                            If File.Exists(_item.ShowInfo.ImageFile) = False Then
                                _item.LoadImageFromURL()
                            End If
                        Next
                        ShowOrHideVerticalScroll()
                        _PanelSearchResult = Nothing
                    End If

                Catch ex As Exception
                    log(ex.ToString(), True)
                End Try


        End Select
    End Sub
    ''' <summary>
    ''' Loads the next page for the type the tile was made for; unregistered users get a message
    ''' instead. The search runs on a new thread and appends to the panel, because SearchNextPage is
    ''' nonzero.
    ''' </summary>
    Private Sub btnGetMore_Click(ByVal sender As ctl_get_more, ByVal e As System.EventArgs)
        Try
            If Not Reg.Registered Then
                MsgBox.Show(Lang.searchOnlyRegisteredGetMore, MsgboxType.Critical, False, True)
                Exit Sub
            End If
            SearchNextPage = sender.NextPage
            current_search_type = sender.SearchType

            Dim _StartSearchThread As New Threading.Thread(AddressOf _StartSearch)
            _StartSearchThread.Start()
        Catch ex As Exception
            log(ex.ToString(), True)
        End Try
    End Sub

    ''' <summary>
    ''' Linear scan that compares each key as a string and returns True at the first equal key.
    ''' </summary>
    Private Function IsExistKeyInSortedList(ByVal list As SortedList, ByVal key As String) As Boolean
        IsExistKeyInSortedList = False
        For Each _item As DictionaryEntry In list
            Dim _key As String = _item.Key
            If _key = key Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Prepares the panel. It starts in video mode and builds the letter and category lists when
    ''' episodes are enabled. It then restores cached video results and creates the loading window
    ''' once.
    ''' </summary>
    Public Sub Init()
        Try
            Me.ctl_search_type.Visible = App.ShowEpisodes
            Me.ctl_search_type.SearchType = SearchType.Video
            current_search_type = SearchType.Video

            If App.ShowEpisodes = True Then
                isInit = True

                ' Both lists map a key to a count of shows: one keyed by category name, the other
                ' by a capital letter from A to Z.
                Dim _ListCategory As New SortedList()
                Dim _ListAlphabet As New SortedList()
                If Shows.ShowInfos IsNot Nothing Then
                    For Each _item As Shows.Show In Shows.ShowInfos
                        Dim _category As String = _item.Category

                        If IsExistKeyInSortedList(_ListCategory, _category) Then
                            _ListCategory(_category) += 1
                        Else
                            _ListCategory.Add(_category, 1)
                        End If

                        ' Codes 65 to 90 are A to Z. A title counts under the letter it starts
                        ' with, compared in upper case, so "avatar" counts under A.
                        For i As Integer = 65 To 90
                            Dim _char_ As Char = Chr(i)
                            Dim _alphabet As String = _char_.ToString().ToUpper()
                            If _item.Title.ToUpper().StartsWith(_alphabet) Then
                                If IsExistKeyInSortedList(_ListAlphabet, _alphabet) Then
                                    _ListAlphabet(_alphabet) += 1
                                Else
                                    _ListAlphabet.Add(_alphabet, 1)
                                End If
                            End If
                        Next

                    Next
                End If

                Dim _letter_count As Integer = 0
                For Each m As DictionaryEntry In _ListAlphabet
                    _letter_count = _letter_count + m.Value
                Next
                ' "#" gets the shows whose title starts with no letter A to Z. For example, 40
                ' shows with 35 counted under letters give "# ( 5 )".
                _ListAlphabet.Add("#", Shows.ShowInfos.Length - _letter_count)


                With Me.cmbEpisodeAZ
                    For Each m As DictionaryEntry In _ListAlphabet
                        ' Entries read like "A ( 12 )"; cmbEpisodeAZ_SelectedIndexChanged takes
                        ' the first character back out as the search key.
                        Dim _line As String = String.Format("{0} ( {1} )", m.Key, m.Value)
                        .Items.Add(_line)
                    Next

                    .SelectedIndex = 0
                End With


                With Me.cmbEpisodeCat
                    .BeginUpdate()
                    .Items.Clear()
                    For Each m As DictionaryEntry In _ListCategory
                        ' Entries read like "Drama ( 7 )"; cmbEpisodeCat_SelectedIndexChanged
                        ' takes the text before "(" as the key.
                        Dim _line As String = String.Format("{0} ( {1} )", m.Key, m.Value)
                        .Items.Add(_line)
                    Next
                    .EndUpdate()


                End With

                ' Set while isInit is still True, so no search runs for the initial selection.
                Me.cmbEpisodeCat.SelectedIndex = 0

                isInit = False
            Else
                lblShowEpisodes.Visible = False
                cmbEpisodeCat.Visible = False
                lblOr.Visible = False
                cmbEpisodeAZ.Visible = False

                ' Without the episode controls, the loading picture sits inside the right end of
                ' the key box, 3 pixels from its edge.
                Me.PicLoading.Left = txtKey.Left + txtKey.Width - Me.PicLoading.Width - 3
            End If

            ' The cache is given the panel before loading. Cached entries are shown like a fresh
            ' video search, through Invoke with the same action.
            Cache.PanelSearchResult = Panel_SearchResult
            Dim _search_cache As GarvoVia.SearchInfo.VideoEntry() = Cache.LoadCacheSearch()
            If _search_cache IsNot Nothing Then
                SearchResult = New GarvoVia.SearchInfo()
                SearchResult.Entrys = _search_cache
                Me.Invoke(DoSomething, "add_search_videos_into_panel", SearchResult)
            End If

            'hide loading pic
            PicLoading.Top = -100

            'loading window
            If loading_window Is Nothing Then
                ' Created once and owned by frmMain, so later Init calls reuse the same window.
                If loading_window Is Nothing Then loading_window = New frmLoading()

                With loading_window
                    .Owner = frmMain
                    .Opacity = 1
                End With
            End If
        Catch ex As Exception
            log(ex.ToString(), True)
        End Try
    End Sub

    ''' <summary>
    ''' The four mouse handlers swap the options button image: option2 on hover, option3 while
    ''' pressed, and option1 on leave and release.
    ''' </summary>
    Private Sub btnOptions_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOptions.MouseDown
        btnOptions.Image = My.Resources.option3
    End Sub

    Private Sub btnOptions_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.MouseEnter
        btnOptions.Image = My.Resources.option2
    End Sub

    Private Sub btnOptions_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.MouseLeave
        btnOptions.Image = My.Resources.option1
    End Sub

    Private Sub btnOptions_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOptions.MouseUp
        btnOptions.Image = My.Resources.option1
    End Sub

    ''' <summary>
    ''' Enter in the key box acts like the search button; a key that is blank after trimming does
    ''' nothing.
    ''' </summary>
    Private Sub txtKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKey.KeyDown
        If e.KeyCode = Keys.Enter Then
            SearchKey = txtKey.Content.Trim()
            If SearchKey <> "" Then
                StartSearch()
            End If
        End If
    End Sub
    Private Sub btnSearchClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.MyClick
        SearchKey = txtKey.Content.Trim()
        If SearchKey <> "" Then
            StartSearch()
        End If
    End Sub

    Public Property SearchKey As String = ""
    Public Property IsSearching As Boolean = False
    ''' <summary>
    ''' Zero-based page index; 0 marks a new search that clears the panel.
    ''' </summary>
    Public Property SearchNextPage As Integer = 0
    ''' <summary>
    ''' Moving PicLoading to Top 3 shows it; SearchStatus_Exit hides it again at -100, above the
    ''' visible area.
    ''' </summary>
    Private Sub SearchStatus_Start()
        IsSearching = True
        PicLoading.Top = 3
        btnSearch.isEnabled = False
    End Sub

    Private Sub SearchStatus_Exit()
        IsSearching = False
        PicLoading.Top = -100
        btnSearch.isEnabled = True
    End Sub

    Private loading_window As frmLoading = Nothing
    ''' <summary>
    ''' Queues the action without waiting for the UI thread, like _ShowLoadingWindow below.
    ''' </summary>
    Private Sub ShowLoadingWindow()
        Me.BeginInvoke(DoSomething, "show_loading_window", Nothing)
    End Sub

    Private Sub _ShowLoadingWindow()
        Me.BeginInvoke(DoSomething, "show_loading_window", Nothing)
    End Sub

    Private Sub CloseLoadingWindow()
        Me.BeginInvoke(DoSomething, "close_loading_window", Nothing)
    End Sub

    ''' <summary>
    ''' Entry point for keyword searches. It is ignored while a search runs or when the key is
    ''' empty. A link that Func.AV.CheckVideoType accepts with a nonzero result goes straight to the
    ''' download panel, unless it is already listed. Otherwise paging is reset and keyword matching
    ''' selected, and _StartSearch runs on a new thread while the busy state and loading window are
    ''' shown.
    ''' </summary>
    Public Sub StartSearch()
        Try
            If IsSearching = True Then
                Exit Sub
            End If

            If SearchKey = "" Then
                Exit Sub
            End If

            If SearchKey.ToLower().StartsWith("http://") Then
                Dim _type As Integer = Func.AV.CheckVideoType(SearchKey)
                If _type <> 0 Then
                    With frmMain
                        .ChangeTab(CurrentTab.Download)
                        With .PanelDownload1
                            If .IsExistURL(SearchKey) = False Then
                                .AddToDownload(DownloadType.URL, SearchKey)
                            End If
                        End With
                    End With
                    SearchStatus_Exit()
                    Exit Sub
                End If
            End If
            ' A new search starts from page 0, so the panel is cleared when results arrive.
            SearchNextPage = 0
            TotalResultCount = 0
            SearchResult = Nothing
            current_search_episode_type = "by_keywords"
            Dim _StartSearchThread As New Threading.Thread(AddressOf _StartSearch)
            _StartSearchThread.Start()
            SearchStatus_Start()
            ShowLoadingWindow()
        Catch ex As Exception
            SearchStatus_Exit()
        End Try
    End Sub
    ''' <summary>
    ''' Runs one search for the current type and page. Video results come from the video search
    ''' service, filtered by the configured quality, duration, update time and language. Episode
    ''' results are filtered from Shows.ShowInfos by letter, category or keyword. Both the normal
    ''' path and the catch close the loading window and leave the busy state.
    ''' </summary>
    Private Sub _StartSearch()
        Try
            ' Number of episode matches to skip; for example, page 2 skips 100.
            Dim search_start As Integer = SearchNextPage * items_count_per_page
            Select Case current_search_type
                Case SearchType.Video
                    Dim sv As New GarvoVia.VideoSearch
                    Dim search_lang As String = Config.getSearchLang()
                    SearchResult = sv.GetSearchResult(GarvoVia.SearchInfo.SearchFrom.Youtube, SearchKey, SearchNextPage, Config.SearchQuality, Config.SearchDuration, Config.SearchLastUpdate, search_lang, "")
                    If SearchResult IsNot Nothing Then
                        Cache.Searched = True
                        Me.TotalResultCount = SearchResult.TotalResults
                        ' Invoke waits for the UI thread, so the tiles exist before the loading
                        ' window is closed.
                        Me.Invoke(DoSomething, "add_search_videos_into_panel", SearchResult)
                        CloseLoadingWindow()
                    Else
                        CloseLoadingWindow()
                        Me.Invoke(DoSomething, "show_error_message", Nothing)
                    End If
                Case SearchType.Episode
                    'show all results
                    Cache.Searched = False
                    Dim result As New SortedList
                    Dim results As Shows.Show() = Nothing
                    Dim total_count As Integer = 0
                    Dim _key As String = SearchKey.ToLower().Trim()

                    Select Case current_search_episode_type
                        Case "by_letter"
                            For Each _show_info As Shows.Show In Shows.ShowInfos
                                ' Titles whose first character is not a letter go under "#". The
                                ' key is compared in lower case, so the list entry "A" matches
                                ' titles starting with "a" or "A".
                                Dim _initial As String = _show_info.Title.Substring(0, 1).ToLower()
                                If IsLetter(_initial) = False Then
                                    _initial = "#"
                                End If
                                If _initial = _key Then
                                    ' Every match is counted, but only matches at or past
                                    ' search_start are kept, so total_count ends as the full
                                    ' number of matches.
                                    If total_count >= search_start Then
                                        ' The random suffix keeps keys unique when titles repeat,
                                        ' while the list still sorts by title.
                                        result.Add(_show_info.Title & "-" & IO.Path.GetRandomFileName(), _show_info)
                                    End If
                                    total_count += 1
                                End If
                            Next
                        Case "by_category"
                            For Each _show_info As Shows.Show In Shows.ShowInfos
                                Dim c As String = _show_info.Category

                                ' The category must equal the untrimmed SearchKey exactly, case
                                ' included.
                                If c = SearchKey Then
                                    If total_count >= search_start Then
                                        result.Add(_show_info.Title & "-" & IO.Path.GetRandomFileName(), _show_info)
                                    End If
                                    total_count += 1
                                End If
                            Next
                        Case "by_keywords"
                            For Each _show_info As Shows.Show In Shows.ShowInfos
                                Dim k As String = _show_info.Title.ToLower().Trim()


                                ' Keyword matching is a case-insensitive substring test on the
                                ' trimmed title.
                                If k.Contains(_key) Then
                                    If total_count >= search_start Then
                                        result.Add(_show_info.Title & "-" & IO.Path.GetRandomFileName(), _show_info)
                                    End If
                                    total_count += 1
                                End If
                            Next

                    End Select
                    TotalResultCount = total_count

                    ' When no show matches, the search is retried through _StartSearch with the
                    ' type selector switched to video, and the selector is switched back
                    ' afterwards.
                    If TotalResultCount = 0 Then
                        ctl_search_type.SearchType = SearchType.Video
                        _StartSearch()
                        ctl_search_type.SearchType = SearchType.Episode
                    Else
                        Me.Invoke(DoSomething, "add_search_episodes_into_panel", result)
                    End If

            End Select
            CloseLoadingWindow()
            SearchStatus_Exit()
        Catch ex As Exception
            CloseLoadingWindow()
            SearchStatus_Exit()
            Me.Invoke(DoSomething, "show_error_message", Nothing)
            log(ex.ToString(), True)
        End Try
    End Sub

    ''' <summary>
    ''' Queues every result tile for download and switches to the download tab, for registered users
    ''' only. Tiles for which AddToDownload returns True are marked as downloading.
    ''' </summary>
    Private Sub btnDownloadAllVideos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadAllVideos.MyClick
        Try
            If Not Reg.Registered Then
                MsgBox.Show(Lang.searchOnlyRegisteredDownloadAll, MsgboxType.Critical, False, True)
                Exit Sub
            End If

            Dim control_next As Control
            Dim control_next_type As Type
            For Each control_next In Panel_SearchResult.Controls
                control_next_type = control_next.GetType
                ' Every control other than the get-more tile is treated as a ctl_search_item.
                If control_next_type.Name <> "ctl_get_more" Then

                    Dim _item As ctl_search_item = DirectCast(control_next, ctl_search_item)
                    With frmMain.PanelDownload1
                        If .AddToDownload(DownloadType.URL, _item.URL, _item.Title, _item.Image, "", "", "", _item.ImageUrl) Then
                            _item.Status = SearchStatus.Download
                        End If
                    End With
                End If
            Next

            frmMain.ChangeTab(CurrentTab.Download)
        Catch ex As Exception
            log(ex.ToString(), True)
        End Try
    End Sub

    ''' <summary>
    ''' Picking a letter runs a letter search for page 0 directly on the UI thread rather than on a
    ''' worker thread.
    ''' </summary>
    Private Sub cmbEpisodeAZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEpisodeAZ.SelectedIndexChanged
        Try
            If isInit Then Exit Sub

            Me.current_search_type = SearchType.Episode
            current_search_episode_type = "by_letter"
            ' Takes the first character of an entry such as "B ( 9 )", giving "B".
            Me.SearchKey = cmbEpisodeAZ.Text.Trim().Substring(0, 1)
            SearchNextPage = 0
            Me._StartSearch()

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub
    Private Sub cmbEpisodeCat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEpisodeCat.SelectedIndexChanged
        Try
            If isInit Then
                Exit Sub
            End If
            Me.current_search_type = SearchType.Episode
            current_search_episode_type = "by_category"
            ' For example, "Drama ( 7 )" gives "Drama". A category with no name gives an empty
            ' key, which then matches shows with an empty category.
            Me.SearchKey = cmbEpisodeCat.Text.Substring(0, cmbEpisodeCat.Text.IndexOf("(")).Trim()
            SearchNextPage = 0
            Me._StartSearch()
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the custom scrollbar position into the panel; any error while setting the value is
    ''' ignored.
    ''' </summary>
    Private Sub UC_Scrollbar1_Scroll() Handles UC_Scrollbar1.Scroll
        Try
            Panel_SearchResult.VerticalScroll.Value = UC_Scrollbar1.Value
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Decides whether the custom scrollbar is needed by estimating the content height from the
    ''' first tile's size and margins. For example, a panel 800 wide with tiles 180 wide and 3-pixel
    ''' side margins fits 4 columns. Ten tiles then make 3 rows, and 126-pixel rows give 378, so a
    ''' 300-pixel-high panel shows the scrollbar with Maximum 78.
    ''' </summary>
    Public Sub ShowOrHideVerticalScroll()
        With Panel_SearchResult
            .AutoScroll = False
            .VerticalScroll.Visible = False

            If .Controls.Count > 0 Then
                Dim c As Control = .Controls(0)
                Dim col As Integer = Math.Truncate(.Width / (c.Width + c.Margin.Left + c.Margin.Right))
                Dim per_line_width As Integer = (c.Width + c.Margin.Left + c.Margin.Right) * col + 20
                Dim rows As Integer = Math.Ceiling(.Controls.Count / col)
                Dim content_height As Integer = (c.Height + c.Margin.Top + c.Margin.Bottom) * rows

                If content_height > .Height Then
                    UC_Scrollbar1.Visible = True
                    UC_Scrollbar1.Maximum = content_height - .Height
                    .VerticalScroll.Visible = False
                    ' AutoScroll is enabled so that UC_Scrollbar1 and Mouse_Wheel can drive the
                    ' scroll position while the panel's own bar stays hidden.
                    .AutoScroll = True

                Else
                    UC_Scrollbar1.Visible = False
                End If
            Else
                UC_Scrollbar1.Visible = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' With more than 3 tiles, scrolling is paused and the panel width is set to the top line plus
    ''' 5 pixels while a resize is in progress.
    ''' </summary>
    Public Sub ResizeBegin()
        With Panel_SearchResult
            If .Controls.Count > 3 Then
                .VerticalScroll.Visible = False
                .AutoScroll = False
                .Width = ctl_line_top.Width + 5
            End If
        End With
    End Sub
    ''' <summary>
    ''' Widens the panel to at least one full row plus 20 pixels. For example, 186-pixel tiles in a
    ''' 750-pixel panel fit 4 columns needing 764, so the width becomes 764. The scrollbar is then
    ''' recomputed.
    ''' </summary>
    Public Sub ResizeEnd()
        With Panel_SearchResult
            If .Controls.Count > 3 Then
                Dim c As Control = .Controls(0)
                Dim col As Integer = Math.Truncate(.Width / (c.Width + c.Margin.Left + c.Margin.Right))
                Dim per_line_width As Integer = (c.Width + c.Margin.Left + c.Margin.Right) * col + 20
                If per_line_width >= .Width Then
                    .Width += (per_line_width - .Width)
                End If
                ShowOrHideVerticalScroll()
                .Refresh()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Keeps current_search_type in step with the type selector; the options button is shown only
    ''' in video mode.
    ''' </summary>
    Private Sub Ctl_search_type1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctl_search_type.SelectedIndexChanged
        Try
            Select Case Me.ctl_search_type.SearchType
                Case SearchType.Episode
                    current_search_type = SearchType.Episode
                    btnOptions.Visible = False
                Case SearchType.Video
                    current_search_type = SearchType.Video

                    Me.Invoke(DoSomething, "show_advanced_search_options_button", Nothing)

            End Select
            txtKey.Focus()
        Catch ex As Exception
            log(ex.ToString(), True)
        End Try

    End Sub

    ''' <summary>
    ''' Scrolls the result panel when the wheel turns over it; Point is in screen coordinates. Delta
    ''' is divided by 5, so a standard notch of 120 moves 24 pixels, and a downward turn (negative
    ''' delta) at position 100 gives 124. The custom scrollbar is then set to the new position.
    ''' </summary>
    Public Sub Mouse_Wheel(ByVal Point As Drawing.Point, ByVal Delta As Integer)
        Try
            With Panel_SearchResult
                If UC_Scrollbar1.Visible Then
                    Dim PanelRect As New Drawing.Rectangle(.Location.X, .Location.Y, .Width, .Height)
                    Dim PanelRectAbsulute As Drawing.Rectangle = Me.RectangleToScreen(PanelRect)
                    If PanelRectAbsulute.Contains(Point) Then
                        .AutoScrollPosition = New Point(0, .VerticalScroll.Value - Delta / 5)
                        If UC_Scrollbar1.Visible Then
                            UC_Scrollbar1.Value = .VerticalScroll.Value
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            log(ex.ToString(), True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the advanced options dialog modally, right-aligned 3 pixels inside frmMain's edge and
    ''' 7 pixels below the options button.
    ''' </summary>
    Private Sub btnOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        Try
            Dim _frmAdvancedVideoSearch As New frmAdvancedVideoSearch
            With _frmAdvancedVideoSearch
                Dim _pt As Point = Me.PointToScreen(btnOptions.Location)
                .Left = frmMain.Left + frmMain.Width - .Width - 3
                .Top = _pt.Y + 7
                .Owner = frmMain
                .ShowDialog()
            End With
        Catch ex As Exception
            log(ex.ToString(), True)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the hover state of every other tile that is not selected, so only the hovered tile
    ''' and selected tiles stay highlighted.
    ''' </summary>
    Private Sub SearchItemMouseEntered(ByVal sender As ctl_search_item)
        With Panel_SearchResult
            Dim _control As Control
            Dim _type As Type
            .SuspendLayout()
            For Each _control In .Controls
                _type = _control.GetType

                If _type.Name <> "ctl_get_more" Then
                    If _control IsNot sender Then
                        If DirectCast(_control, ctl_search_item).Selected = False Then
                            DirectCast(_control, ctl_search_item).MouseEntered = False
                        End If
                    End If
                End If
            Next
            .ResumeLayout()
        End With

    End Sub

    ''' <summary>
    ''' Keeps a single selection: selecting a tile deselects and un-hovers all the others, and
    ''' deselecting a tile changes nothing else.
    ''' </summary>
    Private Sub SearchItemSelectedChanged(ByVal sender As ctl_search_item, ByVal selected As Boolean)
        If selected Then
            With Panel_SearchResult
                Dim _control As Control
                Dim _type As Type
                .SuspendLayout()
                For Each _control In .Controls
                    _type = _control.GetType
                    If _type.Name <> "ctl_get_more" Then
                        If _control IsNot sender Then
                            DirectCast(_control, ctl_search_item).Selected = False
                            DirectCast(_control, ctl_search_item).MouseEntered = False
                        End If

                    End If
                Next
                .ResumeLayout()
            End With
        End If
    End Sub

    Private Sub txtKey_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
