Imports System.Windows.Forms
Imports EpisodeDownloader

''' <summary>
''' The Search tab against the site stand-in: YouTube's video feed and related feeds
''' (tests/sites/gdata.youtube.com), their pictures, the shows of the embedded episode.xml and the
''' YouTube show and season pages.
''' </summary>
<Collection("sites")>
Public Class SearchTests
    Private ReadOnly main As frmMain = MainWindow.Started()
    Private ReadOnly panel As PanelSearch = main.PanelSearch1

    Private Shared Function Tiles(ByVal parent As Control) As ctl_search_item()
        Return parent.Controls.OfType(Of ctl_search_item)().ToArray()
    End Function

    Private Function Tiles() As ctl_search_item()
        Return Tiles(Cache.PanelSearchResult)
    End Function

    Private Sub Search(ByVal key As String)
        main.ChangeTab(CurrentTab.Search)
        ' A search of videos, whatever the show lists chose last: the user picks Video in the
        ' type box (after shows were browsed, the search otherwise stays a show search).
        panel.ctl_search_type.SearchType = SearchType.Episode
        panel.ctl_search_type.SearchType = SearchType.Video
        panel.SearchKey = key
        panel.StartSearch()
        UI.Pump(10000, Function() Not panel.IsSearching)
    End Sub

    ''' <summary>Clicks c and returns the text of the message box that it opens.</summary>
    Private Shared Function Prompt(ByVal c As Control) As String
        Dim text As String = Nothing
        Answer(Of frmMsgbox)(Sub(f)
                                 text = f.lblContent.Text
                                 f.DialogResult = DialogResult.OK
                             End Sub)
        Click(c)
        UI.Pump(5000, Function() text IsNot Nothing)
        Return text
    End Function

    <Fact>
    Public Sub Search_APageWithPicturesKeptAtExitThenAnEmptyOne()
        Search("garden")
        Assert.Equal({"Tomato Garden Tour", "Garden Pond Build", "Herb Garden Basics", "Garden Shed Makeover", "Winter Garden Care"}, Tiles().Select(Function(t) t.Title))
        Assert.Equal("1:02:05", Tiles()(2).Duration)
        ' 120 matches: Get More follows the page, and an unregistered copy gets no more.
        Dim more As ctl_get_more = Cache.PanelSearchResult.Controls.OfType(Of ctl_get_more)().Single()
        Assert.Equal(Lang.searchOnlyRegisteredGetMore, Prompt(more))
        Assert.Equal(Lang.searchOnlyRegisteredDownloadAll, Prompt(panel.Controls.Find("btnDownloadAllVideos", True)(0)))
        Dim cached = Tiles().Select(Function(t) Path.Combine(Config.dirCacheSearchVideoImage, Tools.Base64.Encoder(t.ImageUrl))).ToArray()
        Assert.True(UI.Pump(10000, Function() cached.All(AddressOf File.Exists) AndAlso Tiles().All(Function(t) t.Pic.Image Is t.Image)))
        ' Saved at exit, read back at the next start.
        Cache.SaveCacheSearch()
        Assert.Equal(Tiles().Select(Function(t) t.URL), Cache.LoadCacheSearch().Select(Function(v) v.Link))

        Search("qwxzv")
        Assert.Empty(Cache.PanelSearchResult.Controls)
        Assert.Equal(0, main.NavSearch.Count)
        Assert.DoesNotContain("load_image_thread", File.ReadAllText(Path.Combine(Config.UserAppDataPath, "log.txt")))
    End Sub

    <Fact>
    Public Sub AdvancedOptions_NarrowTheFeedQuery()
        Try
            Answer(Of frmAdvancedVideoSearch)(Sub(f)
                                                  f.Ctl_search_quality1.VideoQuality = GarvoVia.SearchVideoQualityType.HighQuality
                                                  f.Ctl_search_duration1.VideoDuration = GarvoVia.SearchVideoDuration.Short
                                                  f.Ctl_search_language1.SelectedLanguageName = "Afrikaans"
                                                  f.Ctl_search_last_update1.LastUpdate = GarvoVia.SearchVideoLastUpdate.PastWeek
                                                  Click(f.btnOK)
                                              End Sub)
            Click(panel.btnOptions)
            Search("garden")
            ' The stand-in answers ...&hd=true&duration=short&time=this_week&lr=af with two videos.
            Assert.Equal({"Garden Shed Makeover", "Winter Garden Care"}, Tiles().Select(Function(t) t.Title))
        Finally
            Config.SearchQuality = GarvoVia.SearchVideoQualityType.AnyQuality
            Config.SearchDuration = GarvoVia.SearchVideoDuration.Any
            Config.SearchLastUpdate = GarvoVia.SearchVideoLastUpdate.Any
            Config.SearchLanguage = ""
        End Try
    End Sub

    <Fact>
    Public Sub Result_GoesToTheDownloadListOnce()
        Search("garden")
        Dim tile As ctl_search_item = Tiles()(3)
        Try
            Answer(Of frmAdd2DownloadSuccess)(Sub(f)
                                                  Click(f.cbDontShow)
                                                  Click(f.btnIKnown)
                                              End Sub)
            Click(tile.Pic)
            Assert.True(main.PanelDownload1.IsExistURL("http://www.youtube.com/watch?v=gW4dAeT5fG7"))
            Assert.Equal(SearchStatus.Download, tile.Status)
            Assert.False(Config.DownloadShowTipsSearch)
            Assert.Equal(Lang.commDuplicateDownload.Replace("[#Title#]", tile.Title), Prompt(tile.btnSearchDownload))
        Finally
            Config.DownloadShowTipsSearch = True
        End Try
    End Sub

    <Fact>
    Public Sub PlayerWindow_WritesItsPageFromTheRelatedFeedAndAddsThePlayingVideo()
        Search("garden")
        Click(Tiles()(0).btnSearchPlay)
        Dim player As frmYouTubePlayer = Application.OpenForms.OfType(Of frmYouTubePlayer)().Single()
        Dim page As String = ""
        UI.Pump(10000, Function()
                           page = Directory.GetFiles(Config.dirTemp, "*.html").Select(AddressOf File.ReadAllText).FirstOrDefault(Function(p) p.Contains("<title>Tomato Garden Tour</title>"))
                           Return page IsNot Nothing
                       End Function)
        Assert.Contains("embed/gW1aXbQ2cD4", page)
        Assert.Contains("vid=""gW2bYcR3dE5"" title=""Garden Pond Build""", page)
        ' A click in the page's list plays that video and tells the window so.
        player.ShowCurrentVideoID("gW3cZdS4eF6", "Herb Garden Basics")
        Answer(Of frmAdd2DownloadSuccess)(Sub(f) Click(f.btnIKnown))
        Click(player.btnDownloadThisVideo)
        Assert.True(main.PanelDownload1.IsExistURL("http://www.youtube.com/watch?v=gW3cZdS4eF6"))
        Click(player.btnClose)
        Assert.True(UI.Pump(5000, Function() player.IsDisposed))
    End Sub

    Private Sub ShowTiles(ByVal combo As ctl_combox, ByVal entry As String)
        main.ChangeTab(CurrentTab.Search)
        Dim i As Integer = combo.Items.IndexOf(entry)
        ' Choosing the entry already shown would start no search.
        If combo.SelectedIndex = i Then combo.SelectedIndex = 1 - Math.Sign(i)
        combo.SelectedIndex = i
    End Sub

    <Fact>
    Public Sub ShowList_ByLetterAndByCategory()
        ShowTiles(panel.cmbEpisodeAZ, "# ( 1 )")
        Assert.Equal({"7 Swords" & vbCrLf & "(Action)"}, Tiles().Select(Function(t) t.Title))
        ShowTiles(panel.cmbEpisodeCat, "Lifestyle ( 1 )")
        Assert.Equal("26 episodes", Tiles().Single().Pubdate)
        ShowTiles(panel.cmbEpisodeCat, "Action ( 2 )")
        ' Shows of the anime site count the episodes listed in episode.xml.
        Assert.Equal({"1 episodes", "3 episodes"}, Tiles().Select(Function(t) t.Pubdate))
    End Sub

    <Fact>
    Public Sub EpisodeWindow_SeasonsGetMoreAndTheCheckedOnesToDownload()
        ShowTiles(panel.cmbEpisodeAZ, "G ( 1 )")
        Dim show As Shows.Show = Tiles().Single().ShowInfo
        Dim seen As New List(Of String)
        Answer(Of frmEpisodeLists)(Sub(f)
                                       Dim list As Control = f.Panel_EpisodeLists
                                       UI.Pump(10000, Function() Tiles(list).Length = 3 AndAlso File.Exists(show.ImageBigFile))
                                       seen.Add(String.Join("|", f.cmbYouTubeSeasons.Items.Cast(Of String)()))
                                       Click(list.Controls.OfType(Of ctl_get_more)().Single())
                                       UI.Pump(10000, Function() Tiles(list).Length = 5)
                                       seen.Add(Tiles(list).Last().Title & "|" & list.Controls.OfType(Of ctl_get_more)().Count())
                                       f.cmbYouTubeSeasons.SelectedIndex = 1
                                       UI.Pump(10000, Function() Tiles(list).Length = 3)
                                       Click(f.cbCheckAll)
                                       seen.Add(Prompt(f.btnDownloadChecked))
                                       Click(f.cbCheckAll)
                                       Tiles(list)(1).Selected = True
                                       Answer(Of frmAdd2DownloadSuccess)(Sub(s) Click(s.btnIKnown))
                                       Click(f.btnDownloadChecked)
                                       f.Close()
                                   End Sub)
        Click(Tiles().Single().Pic)
        Assert.True(File.Exists(show.ImageBigFile))
        Assert.Equal({"1 => Season 1 (150 videos)|2 => Season 2 (3 videos)", "Garden Weekly S1E5 - Pests|0", Lang.searchOnlyDeluxeDownloadAllEpisodes}, seen)
        Assert.True(main.PanelDownload1.IsExistURL("http://www.youtube.com/watch?v=gwS2e02gggg"))
    End Sub

    <Fact>
    Public Sub EpisodeWindow_AnimeShowListsItsEpisodesToCheck()
        ShowTiles(panel.cmbEpisodeAZ, "H ( 1 )")
        Dim show As Shows.Show = Tiles().Single().ShowInfo
        Answer(Of frmEpisodeLists)(Sub(f)
                                       ' The big picture arrives from the image site and is kept.
                                       UI.Pump(10000, Function() File.Exists(show.ImageBigFile))
                                       Dim boxes = f.Panel_EpisodeLists.Controls.OfType(Of ctl_checkbox)().ToArray()
                                       Click(boxes(1))
                                       Answer(Of frmAdd2DownloadSuccess)(Sub(s) Click(s.btnIKnown))
                                       Click(f.btnDownloadChecked)
                                       f.Close()
                                   End Sub)
        Click(Tiles().Single().Pic)
        Assert.True(main.PanelDownload1.IsExistURL("http://www.animefreak.tv/watch/harbor-patrol-episode-2-online"))
        Assert.True(File.Exists(show.ImageBigFile))
    End Sub

    Private Shared Function Feed(ByVal entry As String) As GarvoVia.SearchInfo
        Return GarvoVia.VideoSearch.ParseYouTubeDataXML("<feed xmlns=""http://www.w3.org/2005/Atom"" xmlns:media=""http://search.yahoo.com/mrss/"" xmlns:openSearch=""http://a9.com/-/spec/opensearch/1.1/"" xmlns:yt=""http://gdata.youtube.com/schemas/2007""><openSearch:totalResults>7</openSearch:totalResults><entry>" & entry & "</entry></feed>")
    End Function

    <Theory>
    <InlineData("<title>A</title><media:group><yt:videoid>abc</yt:videoid><yt:duration seconds='96'/></media:group><published>2012-04-03T23:15:00.000Z</published>", "A", "http://www.youtube.com/watch?v=abc", "1:36", "2012-04-03")>
    <InlineData("<title>B</title><link rel='alternate' href='http://www.youtube.com/watch?v=x1'/><media:group><yt:duration seconds='3725'/></media:group>", "B", "http://www.youtube.com/watch?v=x1", "1:02:05", "")>
    <InlineData("<media:group><media:title>C</media:title><yt:videoid>c</yt:videoid></media:group><published>someday</published>", "C", "http://www.youtube.com/watch?v=c", "", "someday")>
    Public Sub Feed_EntryRules(ByVal entry As String, ByVal title As String, ByVal link As String, ByVal duration As String, ByVal pubdate As String)
        Dim result As GarvoVia.SearchInfo = Feed(entry)
        Assert.Equal(7, result.TotalResults)
        Dim e As GarvoVia.SearchInfo.VideoEntry = result.Entrys.Single()
        Assert.Equal({title, link, duration, pubdate}, {e.Title, e.Link, e.Duration, e.Pubdate})
        ' Counts the feed leaves out are empty, never missing.
        Assert.Equal("", e.Statistics.viewCount)
    End Sub

    <Theory>
    <InlineData("Pilot's Dream", ShowsFromWeb.Animefreak, "http://www.showimages.example/episode-list-image/pilots-dream.jpg", "", 2)>
    <InlineData("Kitchen Basics", ShowsFromWeb.YouTube, "http://i.ytimg.com/i/kitchenbasics/1.jpg", "http://www.youtube.com/show/kitchenbasics", 0)>
    Public Sub ShowList_Rules(ByVal title As String, ByVal web As ShowsFromWeb, ByVal image As String, ByVal url As String, ByVal episodes As Integer)
        Dim show As Shows.Show = Shows.ShowInfos.Single(Function(s) s.Title = title)
        Assert.Equal({CInt(web), image, url, episodes}, New Object() {CInt(show.WhichWeb), show.ImageUrl, show.URL, If(show.Episodes Is Nothing, 0, show.Episodes.Length)})
        Assert.DoesNotContain("\", show.ImageFile)
    End Sub

    <Theory>
    <InlineData(0, "Season 1", 150, 2, "Garden Weekly S1E2 - Seeds & Seedlings|http://i1.ytimg.com/vi/gwS1e02bbbb/default.jpg|23:55|2,870 views")>
    <InlineData(1, "Season 2", 3, 1, "Garden Weekly S2E2 - Bulbs|http://i1.ytimg.com/vi/gwS2e02gggg/default.jpg|24:45|1,750 views")>
    Public Sub SeasonPages_Rules(ByVal index As Integer, ByVal title As String, ByVal videos As Integer, ByVal pages As Integer, ByVal second As String)
        Dim fetch As New Shows.FetchYouTube With {.BaseUrl = "http://www.youtube.com/show/gardenweekly"}
        fetch.Start()
        Assert.Equal({"12,480", "153"}, {fetch.Subscribers, fetch.VideosCount})
        Dim season As Shows.YouTubeSeasonInfo = fetch.YouTubeSeasonInfos(index)
        Assert.Equal(New Object() {title, videos, pages}, New Object() {season.seasonTitle, season.videosCount, season.pagesCount})
        fetch.CurrentFetchYouTubeSeasonInfo = season
        fetch.GetYouTubeEpisodesFromSeason()
        With fetch.YouTubeClipsInfos(1)
            Assert.Equal(second, String.Join("|", .Title, .ImageUrl, .Duration, .Views))
        End With
    End Sub

    <Fact>
    Public Sub SeasonList_PlaylistLinksWithoutCountBoxesCountNone()
        Dim fetch As New Shows.FetchYouTube With {.BaseUrl = "http://www.youtube.com/show/quicksnacks"}
        fetch.Start()
        Assert.Equal({"Season 1|0", "Season 2|0"}, fetch.YouTubeSeasonInfos.Select(Function(s) s.seasonTitle & "|" & s.videosCount))
    End Sub
End Class
