Imports System.Xml
Partial Public Class Shows
    Public Class Show
        Property Title As String = ""
        Property WhichWeb As ShowsFromWeb = ShowsFromWeb.YouTube
        Property ImageUrl As String = ""
        Property ImageBigUrl As String = ""
        Property ImageFile As String = ""
        Property ImageBigFile As String = ""
        Property Episodes As Episode()
        Property Genre As String = ""
        Property Type As String = ""
        Property AgeRating As String = ""
        Property Category As String = ""
        Property EpisodeCount As String = ""
        Property Year As String = ""
        Property URL As String = ""
    End Class
    Public Class Episode
        Property Title As String = ""
        Property URL As String = ""
        Property File As String = ""
    End Class
    Public Shared Property ShowInfos As Show()
    Public Shared Property TotalCount_Anime As Integer
    Public Shared Property TotalCount_Episode As Integer
    Public Shared Sub LoadShows()

        Try

            Dim stream As IO.Stream = Tools.GetResource("episode.xml")
            Dim xmlDoc As XmlDocument = New XmlDocument
            xmlDoc.Load(stream)

            Dim idx_Anime As Integer = 0
            Dim idx_Episode As Integer = 0
            Dim showList As New SortedList
            '节目列表
            Dim _Shows As XmlNodeList = xmlDoc.SelectNodes("/Zenvitor/show")
            For Each _Show As XmlNode In _Shows
                ReDim Preserve ShowInfos(idx_Anime)
                ShowInfos(idx_Anime) = New Show
                With ShowInfos(idx_Anime)

                    Dim orgTitle As String = Tools.HtmlDecode(_Show.Attributes("title").Value.Trim)
                    orgTitle = orgTitle.Replace(";s", "'s")
                    .Title = orgTitle


                    .WhichWeb = CInt(_Show.Attributes("from").Value.Trim)


                    .ImageUrl = _Show.Attributes("image").Value.Trim
                    .ImageFile = IO.Path.Combine(Config.dirCacheEpisodeSmallImage, Tools.Base64.Encoder(.ImageUrl))
                    .Category = _Show.Attributes("cat").Value.Trim

                    If .WhichWeb = ShowsFromWeb.Animefreak Then
                        If Not _Show.Attributes("genre") Is Nothing Then
                            .Genre = _Show.Attributes("genre").Value.Trim
                        End If

                        If Not _Show.Attributes("type") Is Nothing Then
                            .Type = _Show.Attributes("type").Value.Trim
                        End If

                        If Not _Show.Attributes("age") Is Nothing Then
                            .AgeRating = _Show.Attributes("age").Value.Trim
                        End If

                        .ImageBigFile = IO.Path.Combine(Config.dirCacheEpisodeBigImage, .ImageUrl)
                        '"图片地址要替换"
                        Dim imgBaseName As String = .ImageUrl
                        .ImageUrl = "http://www.showimages.example/episode-list-image/" & imgBaseName & ".jpg"
                        .ImageBigUrl = "http://www.showimages.example/episode-list-image/Big/" & imgBaseName & ".jpg"

                    End If

                    If .WhichWeb = ShowsFromWeb.YouTube Then
                        If Not _Show.Attributes("count") Is Nothing Then
                            .EpisodeCount = _Show.Attributes("count").Value.Trim
                        End If

                        If Not _Show.Attributes("year") Is Nothing Then
                            .Year = _Show.Attributes("year").Value.Trim
                        End If

                        If Not _Show.Attributes("url") Is Nothing Then
                            .URL = "http://www.youtube.com" & _Show.Attributes("url").Value.Trim
                        End If

                        If .EpisodeCount <> "" Then
                            Dim regCount As String = Tools.GetRegExp(.EpisodeCount, "\d+")
                            If regCount <> "" Then
                                If IsNumeric(regCount) Then TotalCount_Episode += regCount
                            End If
                        End If

                        .ImageBigFile = IO.Path.Combine(Config.dirCacheEpisodeBigImage, Tools.Base64.Encoder(.ImageUrl))
                    End If

                    '节目的分集列表
                    idx_Episode = 0
                    Dim _Episodes As XmlNodeList = _Show.SelectNodes("episode")
                    For Each _Episode As XmlNode In _Episodes
                        ReDim Preserve .Episodes(idx_Episode)
                        .Episodes(idx_Episode) = New Episode
                        With .Episodes(idx_Episode)
                            .Title = _Episode.Attributes("title").Value.Trim
                            .URL = _Episode.Attributes("url").Value.Trim
                            .File = .URL
                        End With

                        idx_Episode = idx_Episode + 1
                        TotalCount_Episode += 1
                    Next
                End With

                Dim key As String = ShowInfos(idx_Anime).Title & "-" & IO.Path.GetRandomFileName
                If Not showList.ContainsKey(key) Then showList.Add(key, ShowInfos(idx_Anime))
                idx_Anime += 1
                TotalCount_Anime += 1
            Next

            For i As Integer = 0 To showList.Count - 1
                ReDim Preserve ShowInfos(i)
                ShowInfos(i) = showList.GetByIndex(i)
            Next

            showList = Nothing




        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try


    End Sub

End Class
