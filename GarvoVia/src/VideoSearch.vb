Imports System.Xml

''' <summary>
''' Searches YouTube's video feed (GData v2 Atom), 50 videos to a page.
''' </summary>
Public Class VideoSearch

    Public Const PageSize As Integer = 50

    Public Sub New()
    End Sub

    ''' <summary>
    ''' One page (page 0 is the first) of videos matching keyword, narrowed by the filters; lang
    ''' restricts the language when not "", and extra is appended to the query as it is
    ''' ("&amp;orderby=published"). Nothing when the feed cannot be had or read.
    ''' </summary>
    Public Function GetSearchResult(ByVal from As SearchInfo.SearchFrom, ByVal keyword As String, ByVal page As Integer,
                                    ByVal quality As SearchVideoQualityType, ByVal duration As SearchVideoDuration,
                                    ByVal lastUpdate As SearchVideoLastUpdate, ByVal lang As String, ByVal extra As String) As SearchInfo
        Try
            Dim sb As New System.Text.StringBuilder("http://gdata.youtube.com/feeds/api/videos?q=")
            sb.Append(Uri.EscapeDataString(If(keyword, "").Trim))
            sb.Append("&start-index=" & (Math.Max(page, 0) * PageSize + 1) & "&max-results=" & PageSize & "&v=2")
            If quality = SearchVideoQualityType.HighQuality Then sb.Append("&hd=true")
            Select Case duration
                Case SearchVideoDuration.Short : sb.Append("&duration=short")
                Case SearchVideoDuration.Medium : sb.Append("&duration=medium")
                Case SearchVideoDuration.Long : sb.Append("&duration=long")
            End Select
            Select Case lastUpdate
                Case SearchVideoLastUpdate.PastHour, SearchVideoLastUpdate.Past24Hours : sb.Append("&time=today")
                Case SearchVideoLastUpdate.PastWeek : sb.Append("&time=this_week")
                Case SearchVideoLastUpdate.PastMonth : sb.Append("&time=this_month")
            End Select
            If lang <> "" Then sb.Append("&lr=" & Uri.EscapeDataString(lang))
            sb.Append(extra)

            Dim xml As String = EasyHttp.Send(sb.ToString)
            If xml = "" OrElse xml.StartsWith("Exception") Then Return Nothing
            Return ParseYouTubeDataXML(xml)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads a GData v2 video feed (search or related videos). Every entry gets its Statistics,
    ''' empty where the feed has no counts.
    ''' </summary>
    Public Shared Function ParseYouTubeDataXML(ByVal xml As String) As SearchInfo
        Dim doc As New XmlDocument
        doc.XmlResolver = Nothing
        doc.Load(Tools.GetStream(xml))
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("a", "http://www.w3.org/2005/Atom")
        ns.AddNamespace("openSearch", "http://a9.com/-/spec/opensearch/1.1/")
        ns.AddNamespace("media", "http://search.yahoo.com/mrss/")
        ns.AddNamespace("yt", "http://gdata.youtube.com/schemas/2007")
        ns.AddNamespace("gd", "http://schemas.google.com/g/2005")

        Dim result As New SearchInfo
        Integer.TryParse(NodeText(doc, "/a:feed/openSearch:totalResults", ns), result.TotalResults)
        Dim entries As New List(Of SearchInfo.VideoEntry)
        For Each node As XmlNode In doc.SelectNodes("/a:feed/a:entry", ns)
            Dim e As New SearchInfo.VideoEntry
            With e
                .VideoID = NodeText(node, "media:group/yt:videoid", ns)
                .Title = NodeText(node, "a:title", ns)
                If .Title = "" Then .Title = NodeText(node, "media:group/media:title", ns)
                .Link = NodeText(node, "a:link[@rel='alternate']/@href", ns)
                If .VideoID <> "" Then .Link = "http://www.youtube.com/watch?v=" & .VideoID
                .RelatedURL = NodeText(node, "a:link[@rel='http://gdata.youtube.com/schemas/2007#video.related']/@href", ns)
                .ImageURL = NodeText(node, "media:group/media:thumbnail/@url", ns)
                .Description = NodeText(node, "media:group/media:description", ns)
                .Category = NodeText(node, "media:group/media:category/@label", ns)
                If .Category = "" Then .Category = NodeText(node, "media:group/media:category", ns)
                Dim published As DateTime
                .Pubdate = NodeText(node, "a:published", ns)
                If DateTime.TryParse(.Pubdate, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AdjustToUniversal, published) Then
                    .Pubdate = published.ToString("yyyy-MM-dd")
                End If
                Dim seconds As Integer
                If Integer.TryParse(NodeText(node, "media:group/yt:duration/@seconds", ns), seconds) Then
                    Dim t As TimeSpan = TimeSpan.FromSeconds(seconds)
                    .Duration = If(t.Hours > 0, t.ToString("h\:mm\:ss"), t.ToString("m\:ss"))
                End If
                .Statistics = New SearchInfo.VideoStatistics
                .Statistics.viewCount = NodeText(node, "yt:statistics/@viewCount", ns)
                .Statistics.favoriteCount = NodeText(node, "yt:statistics/@favoriteCount", ns)
                .Statistics.numLikes = NodeText(node, "yt:rating/@numLikes", ns)
                .Statistics.numDislikes = NodeText(node, "yt:rating/@numDislikes", ns)
                .Statistics.rating_numRaters = NodeText(node, "gd:rating/@numRaters", ns)
                .Statistics.rating_average = NodeText(node, "gd:rating/@average", ns)
            End With
            entries.Add(e)
        Next
        result.Entrys = entries.ToArray
        Return result
    End Function

    Private Shared Function NodeText(ByVal parent As XmlNode, ByVal xpath As String, ByVal ns As XmlNamespaceManager) As String
        Dim n As XmlNode = parent.SelectSingleNode(xpath, ns)
        If n Is Nothing Then Return ""
        Return n.InnerText.Trim
    End Function
End Class
