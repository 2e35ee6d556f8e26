Module Spike
    Public Function getInfo(ByVal url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        Dim html As String
        Dim xmlUrl As String
        Dim xmlHtml As String
        Dim videoId As String
        Try
            html = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            If html = "" Then
                vInfo.errInfo = ErrorMsg()
                Return vInfo
            End If
            If html.StartsWith("Exception") Then
                vInfo.errInfo = html
                Return vInfo
            End If
            ' Title and thumbnail are only read for downloads.
            If from = FromType.Download Then
                Dim title As String = Tools.getTitle(html)
                If title <> "" Then
                    vInfo.Title = title
                End If
                ' "&amp;" in the og:image attribute is turned back into "&" before the URL is
                ' taken.
                Dim imageUrl As String = Tools.getUrl(Tools.regGet(html, "og:image.*").Replace("&amp;", "&"))
                If imageUrl <> "" Then
                    vInfo.urlImage = imageUrl
                    vInfo.Image = Tools.GetImage(imageUrl)
                End If
            End If
            ' The page's player names the clip by the same videoId that the media XML asks for.
            videoId = Tools.regGet(Tools.regGet(html, "videoId\W+\w+"), "\w+$")

            xmlUrl = "http://www.spike.com/ui/xml/mediaplayer/mediagen.groovy?videoId=" & videoId
            xmlHtml = EasyHttp.Send(xmlUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            ' Only the "Exception" prefix is checked here. An empty reply falls through to the
            ' no-match error below.
            If xmlHtml.StartsWith("Exception") Then
                vInfo.errInfo = xmlHtml
                Return vInfo
            End If
            Dim reg As String = "<src>.*</src>"
            Dim video_url As String = ""
            ' Matches stay within one line, and each one overwrites the previous, so the last
            ' <src> listed is used.
            For Each Match As System.Text.RegularExpressions.Match In _
                    System.Text.RegularExpressions.Regex.Matches(xmlHtml, reg)
                video_url = Match.Value.Trim.Replace("<src>", "").Replace("</src>", "").Trim
            Next
            If video_url <> "" Then
                vInfo.urlVideo = video_url
                Return vInfo
            End If
            ' Reached when the XML holds no <src> element.
            vInfo.errInfo = ErrorMsg()
            Return vInfo
        Catch ex As Exception
            vInfo.errInfo = "Excepion:" + ex.Message
            Return vInfo
        End Try
    End Function
End Module
