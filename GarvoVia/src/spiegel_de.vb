''' <summary>
''' Reader for spiegel.de. The id is the first run of 5 to 10 digits in the page URL, and it names
''' the flash XML, which lists one &lt;typeN&gt; block per encoding.
''' </summary>
Public Class spiegel_de
    Public Shared Function getInfo(ByVal url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        Dim html As String
        Dim imageUrl As String
        Dim videoUrl As String
        Dim title As String
        Dim xmlUrl As String
        Dim xmlHtml As String
        Dim arr As ArrayList
        Dim id As String
        Dim filename As String
        Dim codec As String
        Dim total As String
        Dim mbitrate As UInt32
        Try
            id = Tools.regGet(url, "\d{5,10}")
            ' Without an id, this returns an empty VideoInfo with no error text.
            If id = "" Then Return vInfo
            html = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            title = Tools.getTitle(html)
            ' The thumbnail comes from the og:image meta tag.
            imageUrl = Tools.copyBetween(html, "property=""og:image"" content=""", """")
            xmlUrl = String.Format("http://video2.spiegel.de/flash/{0}.xml", id)
            xmlHtml = EasyHttp.Send(xmlUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            videoUrl = ""
            ' \d matches a single digit, so only blocks type0 to type9 are found.
            arr = Tools.regGetAll(xmlHtml, "<type\d>[\s\S]+?<\/type\d>")
            mbitrate = 0
            ' Every block overwrites videoUrl. The first H264 block ends the search, and without
            ' one the last listed block is used.
            For Each s As String In arr
                filename = Tools.copyBetween(s, "<filename>", "</filename>")
                codec = Tools.copyBetween(s, "<codec>", "</codec>")
                total = Tools.copyBetween(s, "<totalbitrate>", "</totalbitrate>")
                videoUrl = String.Format("http://video2.spiegel.de/flash/{0}", filename)
                If codec = "H264" Then
                    videoUrl = String.Format("http://video2.spiegel.de/flash/{0}", filename)
                    Exit For
                End If
            Next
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
            ' Also reached when the XML holds no typeN blocks.
            vInfo.errInfo = ErrorMsg()
            Return vInfo
        Catch ex As Exception
            vInfo.errInfo = "Excepion:" + ex.Message
            Return vInfo
        End Try
    End Function
End Class
