Imports System.Web.Script.Serialization

''' <summary>
''' http://vimeo.com/12345678, http://vimeo.com/channels/staffpicks/12345678,
''' http://player.vimeo.com/video/12345678
''' Reads the player's configuration of the video: its title, picture and the progressive links,
''' filed by height as HD (720 and up), SD (360 and up) and LD.
''' </summary>
Class Vimeo
    Public Shared Function getInfo(ByVal url As String) As VideoInfo
        Dim videoInfo As New VideoInfo
        Try
            ' The id is the number that ends the address's path.
            Dim vId As String = Tools.regGet(New Uri(url).AbsolutePath, "\d+(?=/?$)")
            If vId = "" Then
                videoInfo.errInfo = "Video ID Error"
                Return videoInfo
            End If

            Dim result As String = EasyHttp.Send("http://player.vimeo.com/video/" & vId & "/config", "", EasyHttp.HTTPMethod.GET, url)
            If result = "" OrElse result.StartsWith("Exception:") Then
                videoInfo.errInfo = If(result = "", Func.ErrorMsg, result)
                Return videoInfo
            End If
            Dim config As Object = New JavaScriptSerializer().DeserializeObject(result)

            videoInfo.Title = Tools.RemoveInvalidChars(config("video")("title"))
            If GarvoVia.ShowImage Then
                Dim thumbs As Dictionary(Of String, Object) = config("video")("thumbs")
                If thumbs.ContainsKey("640") Then videoInfo.urlImage = thumbs("640") Else If thumbs.ContainsKey("base") Then videoInfo.urlImage = thumbs("base")
                videoInfo.Image = Tools.GetImage(videoInfo.urlImage)
            End If

            ' Within each class the tallest link is kept.
            Dim heights(2) As Integer
            Dim links As New VideoInfo.Vimeo
            For Each file As Dictionary(Of String, Object) In config("request")("files")("progressive")
                Dim height As Integer = CInt(file("height"))
                Dim format As VimeoVideoFormat = If(height >= 720, VimeoVideoFormat.videoHD, If(height >= 360, VimeoVideoFormat.videoSD, VimeoVideoFormat.videoLD))
                If height <= heights(format) Then Continue For
                heights(format) = height
                Select Case format
                    Case VimeoVideoFormat.videoHD : links.urlHD = file("url")
                    Case VimeoVideoFormat.videoSD : links.urlSD = file("url")
                    Case VimeoVideoFormat.videoLD : links.urlLD = file("url")
                End Select
            Next
            videoInfo.VimeoVideoUrls = links
            videoInfo.urlVideo = If(links.urlHD <> "", links.urlHD, If(links.urlSD <> "", links.urlSD, links.urlLD))
            Return videoInfo
        Catch ex As Exception
            videoInfo.errInfo = "Exception:" & ex.Message
            Return videoInfo
        End Try
    End Function
End Class
