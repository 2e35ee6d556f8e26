Module Toppeo
    Public Function GetInfo(ByVal url As String) As VideoInfo
        Dim ResultInfo As New VideoInfo
        Dim html, urlImg, urlDown, Title, flvName As String
        Try

            html = EasyHttp.Send(url)

            If html = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If
            If html.StartsWith("Exception") Then
                ResultInfo.errInfo = html
                Return ResultInfo
            End If

            ' The title comes from the address's last segment without .html, not from the page.
            Title = Tools.RemoveInvalidChars(url.Substring(url.LastIndexOf("/")).Replace(".html", ""))
            ' The match is greedy: on a line with several .flv addresses it runs from the first
            ' http to the last flv.
            urlDown = Tools.regGet(html, "http.*flv").Replace(" ", "%20")

            ' Returns before any title or image work when the page holds no video address.
            If urlDown = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If

            flvName = urlDown.Substring(urlDown.LastIndexOf("/") + 1)

            ' The thumbnail path in the page is site-relative, so the host is put in front of it.
            urlImg = Tools.regGet(html, "/files/.*jpg").Replace(" ", "%20")
            If urlImg <> "" Then urlImg = "http://www.toppeo.com" + urlImg
            If Func.from = FromType.Download Then
                If ShowImage Then
                    If urlImg <> "" Then
                        ResultInfo.urlImage = urlImg
                        ResultInfo.Image = Tools.GetImage(urlImg)
                    End If
                End If

                If Title <> "" Then
                    ResultInfo.Title = Title
                End If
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
End Module
