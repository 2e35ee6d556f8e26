''' <summary>
''' http://www.tooshocking.com/joke/9555
''' </summary>
Module TooShocking
    Public Function getInfo(ByVal url As String) As VideoInfo
        Dim ResultInfo As New VideoInfo
        Dim html, videoUrl, Title, ID, urlXml, urlImg As String
        Dim tmpArray() As String
        Try
            ID = ""
            ' The ID is a numeric path segment; with several, the last one wins, e.g. /joke/9555
            ' gives 9555.
            tmpArray = url.Split("/"c)
            For Each item As String In tmpArray
                If IsNumeric(item) Then
                    ID = item
                End If
            Next
            If ID = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If

            If Func.from = FromType.Download Then
                ' The title is the last path segment, which for such an address is the ID itself,
                ' e.g. 9555.
                Title = Tools.RemoveInvalidChars(url.Substring(url.LastIndexOf("/") + 1))
                If Title <> "" Then ResultInfo.Title = Title

                If ShowImage Then
                    urlImg = "http://www.tooshocking.com/content/videos/icons/" + ID + ".jpg"

                    If urlImg <> "" Then
                        ResultInfo.urlImage = urlImg
                        ResultInfo.Image = Tools.GetImage(urlImg)
                        ' Falls back to the site logo when the per-ID icon cannot be loaded.
                        If ResultInfo.Image Is Nothing Then
                            ResultInfo.Image = Tools.GetImage("http://www.tooshocking.com/images/fb_small_logo.png")
                        End If
                    End If

                End If

            End If

            urlXml = "http://www.tooshocking.com/video_xml.php?id=" + ID
            html = EasyHttp.Send(urlXml)
            ' The . after download_link= stands for the opening quote. Quotes are then removed and
            ' the text up to the first = is dropped. With no match, IndexOf gives -1, Substring(0)
            ' keeps the empty string, and the error branch runs.
            videoUrl = Tools.regGet(html, "download_link=.http://.*flv").Trim.Replace("""", "")
            videoUrl = videoUrl.Substring(videoUrl.IndexOf("=") + 1)

            If videoUrl <> "" Then
                ResultInfo.urlVideo = videoUrl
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
End Module
