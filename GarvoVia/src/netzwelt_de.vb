''' <summary>
''' Reader for netzwelt.de. The video id is the first run of 4 to 10 digits in the page URL, and it
''' selects the player XML.
''' </summary>
Public Class netzwelt_de
    Public Shared Function getInfo(ByVal url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        Dim imageUrl As String
        Dim html As String
        Dim videoUrl As String
        Dim title As String
        Dim videoID As String
        Dim xmlUrl As String
        Try
            videoID = Tools.regGet(url, "\d{4,10}")
            ' Without an id, this returns an empty VideoInfo with no error text.
            If videoID = "" Then Return vInfo
            xmlUrl = String.Format("http://www.netzwelt.de/xml/video/{0}.xml", videoID)
            html = EasyHttp.Send(xmlUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            title = Tools.getTitle(html)
            imageUrl = Tools.regGet(html, "http[\/\:\w\.\&]+.jpg")
            ' "&amp;" is turned back into "&", and the result is URL-decoded below.
            videoUrl = Tools.copyBetween(html, "<url>", "</url>").Replace("&amp;", "&")
            If ShowImage Then
                If imageUrl <> "" Then
                    vInfo.urlImage = imageUrl
                    vInfo.Image = Tools.GetImage(imageUrl)
                End If
            End If
            If title <> "" Then vInfo.Title = title
            If videoUrl <> "" Then
                vInfo.urlVideo = Tools.UrlDecode(videoUrl)
                Return vInfo
            End If
            vInfo.errInfo = ErrorMsg
            Return vInfo
        Catch ex As Exception
            vInfo.errInfo = "Excepion:" + ex.Message
            Return vInfo
        End Try
    End Function
End Class
