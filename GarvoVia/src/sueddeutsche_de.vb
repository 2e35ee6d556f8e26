''' <summary>
''' http://www.sueddeutsche.de/politik/wutanfall-nach-kritik-vizekanzler-roesler-greift-kamerateam-an-1.1051512
''' </summary> 
Public Class sueddeutsche_de
    ''' <summary>
    ''' Unlike most handlers here, title and thumbnail are filled whatever Func.from is, and an
    ''' empty page goes straight on to parsing.
    ''' </summary>
    Public Shared Function getInfo(ByVal url As String) As VideoInfo
        Dim ResultInfo As New VideoInfo
        Dim html, urlImage, Title, urlDown As String
        Try
            html = EasyHttp.Send(url)

            Title = Tools.getTitle(html)

            urlImage = Tools.copyBetween(html, "rel=""image_src"" href=""", """")


            ' The match runs from the quoted "video" key to the end of that line, because . does
            ' not match a newline; Tools.getUrl then takes the address out of it.
            urlDown = Tools.regGet(html, """video"".*http:.*")
            urlDown = Tools.getUrl(urlDown)

            If ShowImage Then
                If urlImage <> "" Then
                    ResultInfo.urlImage = urlImage
                    ResultInfo.Image = Tools.GetImage(urlImage)
                End If
            End If

            If Title <> "" Then
                ResultInfo.Title = Title
            End If

            If urlDown <> "" Then
                ResultInfo.urlVideo = Tools.UrlDecode(urlDown)
                Return ResultInfo
            Else
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If


        Catch ex As Exception
            ResultInfo.errInfo = "Excepion:" + ex.Message
            Return ResultInfo
        End Try
    End Function
End Class
