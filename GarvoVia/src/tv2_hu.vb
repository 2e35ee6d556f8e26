''' <summary>
''' http://media1.tv2.hu/sztargomb/
''' </summary>
Module tv2_hu
    Public Function GetInfo(ByVal url As String) As VideoInfo
        Dim ResultInfo As New VideoInfo
        Dim urlXML, urlDown, Title, ImgUrl, html As String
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

            ' The title is read here, before html is overwritten with the playlist response; the
            ' thumbnail is read later from the playlist.
            Title = Tools.getTitle(html)

            urlXML = Tools.getUrl(Tools.regGet(html, "playlistURL.*'http.*'"))
            html = EasyHttp.Send(urlXML)
            If html = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If
            If html.StartsWith("Exception") Then
                ResultInfo.errInfo = html
                Return ResultInfo
            End If


            If Func.from = FromType.Download Then

                If Title <> "" Then
                    ResultInfo.Title = Title
                End If

                If ShowImage Then
                    ImgUrl = Tools.getUrl(Tools.regGet(html, "image_src.*http.*jpg"))
                    If ImgUrl <> "" Then
                        ResultInfo.urlImage = ImgUrl
                        ResultInfo.Image = Tools.GetImage(ImgUrl)
                    End If
                End If

            End If


            ' There are two hops: the playlist gives an .flv address, and the response to that
            ' address holds the final .flv address.
            urlDown = Tools.regGet(html, "http.*flv")

            html = EasyHttp.Send(urlDown)
            urlDown = Tools.regGet(html, "http.*flv")


            If urlDown <> "" Then
                ResultInfo.urlVideo = urlDown
                Return ResultInfo
            Else
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If


        Catch ex As Exception
            ResultInfo.errInfo = "Exception:" + ex.Message
            Return ResultInfo
        End Try
    End Function
End Module
