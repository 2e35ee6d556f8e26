Public Class v_ifeng_com
    Public Shared Function getInfo(ByVal url As String) As VideoInfo
        Dim RInfo As New VideoInfo
        Dim html, xmlUrl, Title, ImgUrl, VideoUrl, slug, DirID1, DirID2 As String
        Try
            ' The slug is the file name before .shtml. Without one, an empty result with no error
            ' text is returned.
            slug = Tools.regGet(url, "[\w\-]+.shtml").Replace(".shtml", "").Trim

            If slug <> "" Then
                ' The folders come from the slug's last two characters, e.g. abc123 gives 2 and
                ' 23. A one-character slug throws and ends in the Catch.
                DirID1 = slug.Substring(slug.Length - 2, 1)
                DirID2 = slug.Substring(slug.Length - 2, 2)
                xmlUrl = String.Format("http://v.ifeng.com/video_info_new/{0}/{1}/{2}.xml", DirID1, DirID2, slug)
                html = EasyHttp.Send(xmlUrl)

                Title = Tools.RemoveInvalidChars(Tools.copyBetween(html, "Name=""", """"))

                ' The title is set even when it is empty.
                RInfo.Title = Title

                ImgUrl = Tools.copyBetween(html, "SmallPosterUrl=""", """")

                If ImgUrl <> "" Then
                    If ShowImage Then
                        If ImgUrl <> "" Then
                            RInfo.urlImage = ImgUrl
                            RInfo.Image = Tools.GetImage(ImgUrl)
                        End If
                    End If
                End If

                VideoUrl = Tools.copyBetween(html, "VideoPlayUrl=""", """")
                If VideoUrl <> "" Then
                    RInfo.urlVideo = Tools.UrlDecode(VideoUrl)
                    Return RInfo
                Else
                    RInfo.errInfo = Func.ErrorMsg
                    Return RInfo
                End If

            Else
                Return RInfo
            End If

        Catch ex As Exception
            RInfo.errInfo = "Excepion:" + ex.Message
            Return RInfo
        End Try
    End Function
End Class
