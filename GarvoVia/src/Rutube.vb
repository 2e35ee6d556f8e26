Class Rutube
    Public Shared Function getInfo(ByVal url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        Try
            Dim html As String = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            If html = "" Then
                vInfo.errInfo = ErrorMsg()
                Return vInfo
            End If
            If html.StartsWith("Exception") Then
                vInfo.errInfo = html
                Return vInfo
            End If
            ' Title is only read for downloads.
            If from = FromType.Download Then
                Dim title As String = Tools.getTitle(html)
                If title <> "" Then
                    vInfo.Title = title
                End If
            End If
            ' The playMovie line must hold file= and then image= ending in jpg. If it does not,
            ' both links below come back empty.
            Dim playMovie As String = Tools.regGet(html, "playMovie.*file=.*image=.*jpg")
            ' The inner pattern isolates the file= part, and the outer one drops the "file="
            ' prefix.
            Dim FlvUrl As String = Tools.regGet(Tools.regGet(playMovie, "file=http.*flv"), "http.*flv")
            Dim ImageUrl As String = Tools.regGet(Tools.regGet(playMovie, "image=http.*jpg"), "http.*jpg")
            If ShowImage Then
                If ImageUrl <> "" Then
                    ' Links inside the call are URL-escaped, so they are decoded before use.
                    ImageUrl = Tools.UrlDecode(ImageUrl)
                    vInfo.urlImage = ImageUrl
                    vInfo.Image = Tools.GetImage(ImageUrl)
                End If
            End If
            If FlvUrl <> "" Then
                vInfo.urlVideo = Tools.UrlDecode(FlvUrl)
                Return vInfo
            Else
                vInfo.errInfo = ErrorMsg()
            End If
            Return vInfo
        Catch ex As Exception
            vInfo.errInfo = "Excepion:" + ex.Message
            Return vInfo
        End Try
    End Function

End Class
