''' <summary>
''' Reads a euronews page once and takes the title, the og:image link and the quoted videofile value
''' from it. The videofile value becomes a full address by putting the video host in front and
''' adding a dot and the value's first word run as the extension. The image is fetched only when
''' GarvoVia.ShowImage is set. A missing videofile gives Func.ErrorMsg, and any exception is
''' returned as errInfo.
''' </summary>
Public Class euronews_net
    Public Shared Function getInfo(url As String) As VideoInfo
        Dim videoInfo = New VideoInfo()
        Try
            ' The title, og:image and videofile value all come from this single page.
            Dim result As [String] = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            Dim urlTitle As [String] = Tools.getTitle(result)

            Dim urlImage As [String] = Tools.getUrl(Tools.regGet(result, "property=.og:image.*content=.*http.*"))

            ' This is the quoted value of videofile:"...".
            Dim urlVideo As String = Tools.copyBetween(Tools.regGet(result, "videofile:"".*?"""), """", """")
            If GarvoVia.ShowImage Then
                If urlImage <> "" Then
                    videoInfo.urlImage = urlImage
                    videoInfo.Image = Tools.GetImage(urlImage)
                End If
            End If

            If urlTitle <> "" Then
                videoInfo.Title = urlTitle
            End If

            If urlVideo <> "" Then
                Dim Type As String = Tools.regGet(urlVideo, "\w+").Trim()
                urlVideo = "http://video.euronews.net/" & urlVideo & "." & Type
                'http://actstream.euronews.net/engnews/broadbands/510k/img.flv
                videoInfo.urlVideo = Tools.UrlDecode(urlVideo)
                Return videoInfo
            Else
                videoInfo.errInfo = Func.ErrorMsg
                Return videoInfo
            End If
        Catch ex As Exception
            videoInfo.errInfo = "Excepion:" & ex.Message
            Return videoInfo
        End Try
    End Function
End Class
