' Scrapes a YouTube channel page and its playlist pages by matching regular expressions against
' raw HTML, filling plain info objects instead of returning values. Start downloads BaseUrl
' through a per-URL cache shared by all instances. It reads the description, subscriber and video
' counts and thumbnail, and builds one YouTubeSeasonInfo per playlist link. A caller then sets
' CurrentFetchYouTubeSeasonInfo and calls GetYouTubeEpisodesFromSeason, which fetches one page of
' that playlist and fills YouTubeClipsInfos. Progress is signalled through the two events, and a
' failed channel download through ErrorMsg.
Imports System.Web
Partial Public Class Shows

    Public Class YouTubeSeasonInfo
        Property seasonID As String = ""
        Property seasonTitle As String = ""
        Property playListURL As String = ""
        Property videosCount As Integer = 0
        ''' <summary>
        ''' Set by Start to Math.Ceiling(videosCount / 100), e.g. 250 videos give 3 pages and 0
        ''' videos give 0.
        ''' </summary>
        Property pagesCount As Integer = 1
        ''' <summary>
        ''' Appended as the page= query value when a season's videos are fetched.
        ''' </summary>
        Property currentPage As Short = 1
    End Class
    Public Class YouTubeClipsInfo
        Property Title As String = ""
        Property SeasonTitle As String = ""
        Property ImageUrl As String = ""
        Property Url As String = ""
        Property Duration As String = ""
        Property Views As String = ""
        Property PubDate As String = ""
        Property EpisodeNumber As String = ""
    End Class

    Public Class FetchYouTube
        Private Enum FetchWhat
            Episodes
            Clips
        End Enum
        ''' <summary>
        ''' Shared, so a URL downloaded by any instance is reused by every other one; nothing in
        ''' this class removes entries.
        ''' </summary>
        Private Shared Property CacheUrlHtmlHashtable As Hashtable = New Hashtable()
        Public Event FetchYouTubeImageUrlDone(ByVal ImageUrl As String)
        Public Event FetchYouTubeEpisodesFromSeasonDone()
        Public Property JsonHtmlCache As Hashtable = New Hashtable()
        Public Property ImageUrl As String = ""
        Public Property YouTubeSeasonInfos As YouTubeSeasonInfo()
        Public Property YouTubeClipsInfos As YouTubeClipsInfo()
        Public Property BaseUrl As String = ""
        Public Property Description As String = ""
        Public Property Subscribers As String = ""
        Public Property VideosCount As String = ""

        ''' <summary>
        ''' Scans the cache for url before downloading, which also matters because Hashtable.Add
        ''' throws ArgumentException for a key already present.
        ''' </summary>
        Private Function GetHtmlFromCache(ByVal url As String) As String
            '先检查是否已经有缓存
            For Each de As DictionaryEntry In CacheUrlHtmlHashtable
                If de.Key = url Then
                    Return de.Value
                End If
            Next

            ' Whatever text comes back is cached and returned as is; Start treats text beginning
            ' with "Exception" as a failed download.
            Dim html As String = GarvoVia.EasyHttp.Send(url)
            CacheUrlHtmlHashtable.Add(url, html)
            Return html
        End Function
        ''' <summary>
        ''' Must be set before GetYouTubeEpisodesFromSeason, whose With block reads its members and
        ''' throws NullReferenceException on Nothing.
        ''' </summary>
        Public Property CurrentFetchYouTubeSeasonInfo As YouTubeSeasonInfo
        Public Property LoadNewSeason As Boolean = False

        Public Property has_episodes As Boolean = True
        Public Property has_clips As Boolean = True
        Public Property ErrorMsg As String = ""
        Public Sub Start()
            Dim html As String = GetHtmlFromCache(Me.BaseUrl)
            ' On failure the error text is kept and no channel fields or seasons are filled.
            If html.StartsWith("Exception") Then
                Me.ErrorMsg = html
                Exit Sub
            End If

            '获取节目描述
            Me.Description = Tools.HtmlDecode(Tools.GetRegExp(Tools.regGet(html, "<meta name=""description"".*"), "content="".*""")).Replace("content=", "").Replace("""", "").Trim

            ' Stat blocks are read by position: the first is taken as subscribers and the second
            ' as the video count, each keeping only digits and commas, e.g. "1,234 subscribers"
            ' gives "1,234"; later blocks are ignored.
            Dim statEntries As ArrayList = Tools.regGetAll(html, "<div\s+class=.stat-entry.>[\s\S]+?</div>")

            If statEntries.Count > 0 Then
                For i As Integer = 0 To statEntries.Count - 1
                    If i = 0 Then '订阅数
                        Me.Subscribers = Tools.regGet(statEntries(i), "[\d\,]+")
                    End If

                    If i = 1 Then '视频数
                        Me.VideosCount = Tools.regGet(statEntries(i), "[\d\,]+")
                    End If
                Next
            End If

            '获取节目缩略 图片链接
            Me.ImageUrl = Tools.getUrl(Tools.GetRegExp(html, "rel=.image_src.*"))
            ' The event fires only when a thumbnail link was found.
            If Me.ImageUrl <> "" Then
                RaiseEvent FetchYouTubeImageUrlDone(ImageUrl)
            End If

            '得到播放列表
            Dim playList_Str As ArrayList = Tools.regGetAll(html, "<a\s+class=""yt-uix-tile-link""\s+href=.*>[\s\S]+?</a>")
            Dim playList_Num As ArrayList = Tools.regGetAll(html, "<span class=""video-count-box"">[\s\S]+?</span>")
            ' Falls back to plain /playlist links when no tile links are present.
            If playList_Str.Count = 0 Then
                playList_Str = Tools.regGetAll(html, "<a\s+href=""/playlist.*?""[\s\S]+?</a>")
            End If

            '从正则找到的内容里只截取需要的部分
            Dim playList As String
            Dim playUrl As String
            Dim listId As String
            Dim videoCount As String
            Dim seasonTitle As String
            ' ReDim Preserve to i makes the array exactly i+1 long on each pass, so it ends with
            ' one entry per playlist; with no playlists an earlier array is left unchanged.
            For i As Short = 0 To playList_Str.Count - 1

                playList = playList_Str(i)

                ' The href is cut out of its quotes and "&amp;" is decoded, so the list= parameter
                ' can be read from a real query string.
                playUrl = "http://www.youtube.com" & Tools.regGet(Tools.regGet(playList, "href="".*?"""), """.*?""").Replace("""", "").Replace("&amp;", "&") 'get playlist bases url
                listId = Tools.regGet(playUrl, "list=[\w\d_\-]+").Replace("list=", "").Trim
                seasonTitle = Tools.RemoveHtmlTags(playList).Trim

                ' Counts are matched to playlists by position; a playlist without a count box (as
                ' the fallback pattern finds them) counts 0.
                videoCount = If(i < playList_Num.Count, Tools.regGet(playList_Num(i), "\d+"), "")
                ' A missing or non-numeric count becomes 0, e.g. "" gives 0.
                If Not IsNumeric(videoCount) Then
                    videoCount = 0
                End If

                ReDim Preserve Me.YouTubeSeasonInfos(i)
                Me.YouTubeSeasonInfos(i) = New YouTubeSeasonInfo
                With Me.YouTubeSeasonInfos(i)
                    .playListURL = playUrl
                    ' seasonID is 1-based and stored as text, e.g. the first playlist gets "1".
                    .seasonID = i + 1
                    .seasonTitle = seasonTitle
                    .videosCount = videoCount
                    ' The count string is converted for the division, e.g. "250" / 100 = 2.5,
                    ' rounded up to 3.
                    .pagesCount = Math.Ceiling(videoCount / 100)
                End With
            Next
        End Sub

        Public Sub GetYouTubeEpisodesFromSeason()
            With Me.CurrentFetchYouTubeSeasonInfo
                ' Assumes playListURL already has a query string, e.g. ".../playlist?list=X"
                ' becomes ".../playlist?list=X&page=2"; each page is cached separately.
                Dim url As String = String.Format("{0}&page={1}", .playListURL, .currentPage)
                Dim html As String = GetHtmlFromCache(url)
                GetYouTubeJson(html, FetchWhat.Episodes)
                RaiseEvent FetchYouTubeEpisodesFromSeasonDone()
            End With
        End Sub

        Private Sub GetYouTubeJson(ByVal html As String, ByVal what As FetchWhat)
            ' Items without a title are skipped and i counts only kept items, so YouTubeClipsInfos
            ' stays dense from index 0 and is resized to the kept count; a page with no kept items
            ' leaves the previous array in place.
            Dim vids As ArrayList = Tools.regGetAll(html, "<li class=""playlist-video-item[\s\S]+?</li>")
            Dim i As Integer = 0
            For Each vid As String In vids
                Dim playListVideoURL As String = "http://www.youtube.com" & Tools.regGet(vid, "/watch\?v=[\w\d\-_]+")
                Dim playListVideoTitle As String = Tools.HtmlDecode(Tools.RemoveHtmlTags(Tools.regGet(vid, "<span\s+class=""title.*")))
                ' The thumbnail address is protocol-relative in the HTML, so "http:" is prefixed.
                Dim playListVideoImage As String = "http:" & Tools.regGet(vid, "//i\d+.ytimg.com/.*?jpg").Trim
                Dim playListVideoDuration As String = Trim(Tools.RemoveHtmlTags(Tools.regGet(vid, "<span\s+class=""video-time"".*")))
                Dim playListVideoViews As String = Tools.RemoveHtmlTags(Tools.regGet(vid, "<span class=""video-view-count"">[\s\S]+?</span>")).Trim

                If playListVideoTitle <> "" Then
                    ReDim Preserve Me.YouTubeClipsInfos(i)
                    Me.YouTubeClipsInfos(i) = New YouTubeClipsInfo
                    With Me.YouTubeClipsInfos(i)
                        .Duration = playListVideoDuration
                        .ImageUrl = playListVideoImage
                        .Title = playListVideoTitle
                        .Url = playListVideoURL
                        .Views = playListVideoViews
                    End With
                    i = i + 1
                End If

            Next


        End Sub


    End Class
End Class
