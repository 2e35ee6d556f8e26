''' <summary>
''' http://www.toutes-les-pubs.com/pub/mobile-apple-2011/
''' http://www.toutes-les-pubs.com/pub/orange-2010-monde/
'''   http://www.toutes-les-pubs.com/pub/dsi-xl-2010/
''' http://www.toutes-les-pubs.com/pub/canal-jour-recharges/
''' 
''' http://www.toutes-les-pubs.com/pub/nouvelle-marque-orange/
''' </summary>
Module Toutes_les_pubs
    Public Function GetInfo(ByVal url As String) As VideoInfo
        Dim ResultInfo As New VideoInfo
        Dim html, Title, imgUrl, imgID, urlDown, tmpPath As String
        Dim uri As System.Uri
        Try
            If Not url.StartsWith("http://") AndAlso Not url.StartsWith("https://") Then
                url = "http://" + url
            End If

            html = EasyHttp.Send(url)
            If html = "" Then
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If
            If html.StartsWith("Exception") Then
                ResultInfo.errInfo = html
                Return ResultInfo
            End If

            If Func.from = FromType.Download Then

                uri = New System.Uri(url)
                tmpPath = uri.AbsolutePath
                ' The trailing slash is dropped so the last segment is the slug, e.g.
                ' /pub/orange-2010-monde/ gives orange-2010-monde.
                If tmpPath.EndsWith("/") Then
                    tmpPath = tmpPath.Substring(0, tmpPath.LastIndexOf("/"))
                End If

                Title = Tools.RemoveInvalidChars(tmpPath.Substring(tmpPath.LastIndexOf("/") + 1).Trim)

                If Title <> "" Then
                    ResultInfo.Title = Title
                End If

                If ShowImage Then

                    ' The post div's id ends in -<number>; the part after the last hyphen, without
                    ' quotes, is used as the thumbnail ID.
                    imgUrl = Tools.regGet(html, "<div.class=.post.*id=.*""")
                    If imgUrl <> "" Then
                        imgID = imgUrl.Substring(imgUrl.LastIndexOf("-") + 1).Replace("""", "")

                        If imgID <> "" Then
                            imgUrl = "http://word.toutes-les-pubs.com/medias/miniatures/" + imgID + ".jpg"
                            ResultInfo.urlImage = imgUrl
                            ResultInfo.Image = Tools.GetImage(imgUrl)
                        End If
                    End If
                End If
            End If

            ' Only a quoted address ending in mp4 counts; the surrounding quotes are then removed.
            urlDown = Tools.regGet(html, """http.*mp4""").Replace("""", "")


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
