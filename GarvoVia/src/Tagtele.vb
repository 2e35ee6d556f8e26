Module Tagtele
    Public Function GetInfo(ByVal url As String) As VideoInfo
        Dim ResultInfo As New VideoInfo
        Dim html, xmlUrl, xmlHtml, urlDown, Title, urlImg As String
        Try
            html = EasyHttp.Send(url)
            If html = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If
            ' A response starting with "Exception" is a failure report and is passed on unchanged
            ' as the error.
            If html.StartsWith("Exception") Then
                ResultInfo.errInfo = html
                Return ResultInfo
            End If

            ' Title and thumbnail are only gathered for a download request; other callers get just
            ' the video address.
            If Func.from = FromType.Download Then
                If ShowImage Then
                    urlImg = Tools.getUrl(Tools.regGet(html, "image_src.*http.*"))
                    If urlImg <> "" Then
                        ResultInfo.urlImage = urlImg
                        ResultInfo.Image = Tools.GetImage(urlImg)
                    End If
                End If

                Title = Tools.getTitle(html)
                If Title <> "" Then
                    ResultInfo.Title = Title
                End If
            End If

            ' The page only names a playlist in its flashvars; the video address comes from that
            ' second XML response.
            xmlUrl = Tools.getUrl(Tools.regGet(html, "flashvars.*playlist:.*autoStart"))

            xmlHtml = EasyHttp.Send(xmlUrl)
            urlDown = Tools.getUrl(Tools.regGet(xmlHtml, "<location>.*</location>"))
            ' Trim makes a whitespace-only <location> count as empty below.
            urlDown = urlDown.Trim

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
