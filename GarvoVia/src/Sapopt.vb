Module Sapopt
    Public Function GetInfo(ByVal url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        Dim html As String
        Dim title As String
        Dim imageUrl As String
        Dim flv As String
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
            ' Thumbnail and title are only read for downloads.
            If from = FromType.Download Then
                If ShowImage Then
                    ' The thumbnail is taken from the image_src link tag.
                    imageUrl = Tools.getUrl(Tools.regGet(html, "image_src.*http.*/>"))
                    If imageUrl <> "" Then
                        vInfo.urlImage = imageUrl
                        vInfo.Image = Tools.GetImage(imageUrl)
                    End If
                End If
                title = Tools.getTitle(html)
                If title <> "" Then
                    vInfo.Title = title
                End If
            End If
            ' First isolates the video_src line, then the part from "file=" onward. getUrl pulls
            ' the address out of that, and it is URL-decoded before use.
            flv = Tools.getUrl(Tools.regGet(Tools.regGet(html, "\bvideo_src.*href.*http.*""") _
                                             , "\bfile=.*"))
            If flv <> "" Then
                vInfo.urlVideo = Tools.UrlDecode(flv)
                Return vInfo
            Else
                vInfo.errInfo = ErrorMsg()
                Return vInfo
            End If
        Catch ex As Exception
            vInfo.errInfo = "Excepion:" + ex.Message
            Return vInfo
        End Try
    End Function
End Module
