Module photobucket
    Public Function getInfo(ByVal url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        Dim html As String
        Dim title As String
        Dim imageUrl As String
        Dim Flv As String
        Try
            html = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            ' An empty body or one starting with "Exception" means the fetch failed. In the second
            ' case, the body itself becomes the error text.
            If html = "" Then
                vInfo.errInfo = ErrorMsg()
                Return vInfo
            End If
            If html.StartsWith("Exception") Then
                vInfo.errInfo = html
                Return vInfo
            End If
            ' Title and thumbnail are only read for downloads. Other modes need only the video
            ' link.
            If from = FromType.Download Then
                If ShowImage Then
                    ' The pattern is greedy, so it spans from the first "http" to the last "jpg"
                    ' on that line.
                    imageUrl = Tools.regGet(html, "http.*jpg")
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
            ' The pattern is greedy, so it runs from the first "file=http" to the last "flv" on
            ' the line.
            Flv = Tools.regGet(html, "file=http.*flv").Replace("file=", "").Trim
            If Flv <> "" Then
                vInfo.urlVideo = Flv
                Return vInfo
            Else
                vInfo.errInfo = ErrorMsg()
                Return vInfo
            End If
        Catch ex As Exception

            vInfo.errInfo = "Excepion:" + ex.Message
            Return vInfo
        End Try
        Return vInfo
    End Function
End Module
