' Finds a Dailymotion video's title, thumbnail and stream addresses. It reads them first from
' quality-keyed URLs in the page's flashvars, and otherwise from the embed page built from a video
' id taken out of the address. Each stream address is sorted into one quality slot of a
' VideoInfo.Dailymotion object, which is attached to the result. The played address is picked from
' those slots in the order hd720, hq, sd, hd1080, ld. When no address is found, or no id can be
' taken from the address, errInfo holds the fixed country, age and family filter message.
Imports Newtonsoft.Json

Class Dailymotion
    Public Shared Function getInfo(url As String) As VideoInfo
        Dim videoInfo = New VideoInfo()
        Dim errorMsg As [String] = "We are sorry, content not available, there are some reasons:" & vbCr & vbLf & "1, This video is not available for your country" & vbCr & vbLf & "2, This video is only suitable for viewers over 18 years of age" & vbCr & vbLf & "3, This video is disabled by family filter"

        Try
#Region "type1"
            Dim result As [String] = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            'image url
            Dim urlImage As [String] = ""
            Dim qualityLinks As ArrayList = Nothing


            '"stream_h264_sd_url":"http://www.dailymotion.com/sec(37074c9e77464b2b81118ea19f26f2db)/video/x14c8mx_the-accentures-outsiders-for-asp-as-please-dont-drive_music",

            Dim qualityKey As [String] = Tools.regGet(result, "(ld|sd|hq|hd720|hd1080)URL")


            ' The flashvars block is only searched when the page names a quality URL key.
            ' Otherwise qualityLinks stays Nothing and the embed page fallback below runs.
            If qualityKey <> "" Then
                ' The flashvars block runs lazily from "flashvars =" to its first closing brace
                ' and is URL-decoded before entries such as "sdURL":"http..." are collected.
                Dim flashvars As [String] = Tools.UrlDecode(Tools.regGet(result, "flashvars\s+=[\s\S]+?\}"))

                qualityLinks = Tools.regGetAll(flashvars, """(ld|sd|hq|hd720|hd1080)URL"":""http.*?""")

            End If


            ''http://www.dailymotion.com/video/x89s0e_pink-durag-i-keep-it-pimpin_music
            If qualityLinks Is Nothing OrElse qualityLinks.Count = 0 Then
                Dim vId As [String] = ""
                ' The id comes from a #video= fragment, else from the first word run followed by
                ' an underscore, so .../video/x89s0e_pink... gives x89s0e, else from the name
                ' after video/ or playlist/.
                If url.Contains("#video=") Then
                    vId = Tools.regGet(url, "#video=\w+").Replace("#video=", "").Trim()
                Else
                    vId = Tools.regGet(url, "\w+?_").Replace("_", "")
                    If vId = "" Then
                        '"http://www.dailymotion.com/playlist/x1fulv_zenvitor_music-for-video-editing"
                        '"http://www.dailymotion.com/video/x1keqty_british-musicmaking-woodpecker-series-by-sweet-rehab_music
                        vId = Tools.regGet(url, "(video|playlist)/\w+")
                        vId = Tools.regReplace(vId, "(video|playlist)/", "").Replace("_", "").Trim()
                    End If
                End If
                If vId <> "" Then
                    ' Both url and result are replaced by the embed page, so the title, thumbnail
                    ' and stream searches below all read that page.
                    url = "http://www.dailymotion.com/embed/video/" & vId
                    result = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
                Else
                    videoInfo.errInfo = errorMsg
                    Return videoInfo
                End If
            End If


            'title
            Dim urlTitle As [String] = Tools.getTitle(result).Replace("- Video Dailymotion", "").Trim()

            If urlTitle <> "" Then
                videoInfo.Title = urlTitle
            End If

            If GarvoVia.ShowImage Then
                ' The thumbnail_url JSON value has its escape backslashes removed; the og:image
                ' meta tag is the fallback.
                urlImage = Tools.getUrl(Tools.regGet(result, """thumbnail_url"":"".*?""").Replace("\", "").Trim())

                If urlImage = "" Then
                    urlImage = Tools.getUrl(Tools.regGet(result, """og:image"".*"""))
                End If

                If urlImage <> "" Then
                    videoInfo.urlImage = urlImage
                    videoInfo.Image = Tools.GetImage(urlImage)
                End If
            End If

            'video url
            Dim urlVideo As [String] = ""

            Dim videoObj = New VideoInfo.Dailymotion()

            If qualityLinks Is Nothing OrElse qualityLinks.Count = 0 Then
                ' Only when flashvars gave nothing are "stream_..._url" entries read from the
                ' current page.
                qualityLinks = Tools.regGetAll(result, """stream_[\w]+_url"":"".*?""")
            End If

            For Each _s As [String] In qualityLinks
                videoInfo.addLogs(_s)
                Dim str As [String] = _s
                str = str.Replace(""":""", "#").Replace("""", "").Replace("\", "").Trim()
                videoInfo.addLogs(" #" & str)

                If str.Contains("#") Then
                    Dim parts As [String]() = str.Split(New Char() {"#"c})

                    ' The first quality token in the name is the key, so stream_h264_sd_url gives
                    ' sd. A name without one gives an empty key, which goes to the sd slot, and a
                    ' bare hd goes to the hd720 slot.
                    Dim key As [String] = Tools.regGet(parts(0), "(ld|sd|hq|hd720|hd1080|hd)")
                    Dim vUrl As [String] = parts(1)

                    If vUrl <> "" Then
                        Try

                            ' An address that Uri rejects throws and is skipped by the empty
                            ' Catch, and m3u8 playlists are skipped too. A later entry with the
                            ' same key overwrites an earlier one.
                            Dim meUri As New Uri(vUrl)
                            Dim sAbsPath As String = meUri.AbsolutePath
                            If Not sAbsPath.ToLower.Trim.EndsWith("m3u8") Then
                                If key = "sd" OrElse key = "" Then
                                    videoObj.sdURL = vUrl
                                End If

                                If key = "ld" Then
                                    videoObj.ldURL = vUrl
                                End If
                                If key = "hq" Then
                                    videoObj.hqURL = vUrl
                                End If
                                If key = "hd720" OrElse key = "hd" Then
                                    videoObj.hd720URL = vUrl
                                End If
                                If key = "hd1080" Then
                                    videoObj.hd1080URL = vUrl
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    End If

                End If

            Next

            videoInfo.DailymotionVideoUrls = videoObj

            ' urlVideo is still empty here, so the first filled slot in this order wins.
            If urlVideo = "" Then
                urlVideo = videoObj.hd720URL
            End If
            If urlVideo = "" Then
                urlVideo = videoObj.hqURL
            End If
            If urlVideo = "" Then
                urlVideo = videoObj.sdURL
            End If
            If urlVideo = "" Then
                urlVideo = videoObj.hd1080URL
            End If
            If urlVideo = "" Then
                urlVideo = videoObj.ldURL
            End If


            ' With no address found, the JSON title replaces the page title and the error block is
            ' logged before the fixed message is returned.
            If urlVideo = "" Then
                Dim msgTemp As [String] = Tools.regGet(result, """error"":\{.*?}")
                Dim urlTitleTemp As [String] = Tools.RemoveInvalidChars(Tools.regGet(result, """title"":"".*?""").Replace("""title"":""", "").Replace("""", "").Trim())


                Dim errTemp As [String] = Tools.regGet(result, """message"":"".*?""").Replace("""message"":""", "").Replace("""", "").Trim()

                videoInfo.addLogs(msgTemp)
                videoInfo.Title = urlTitleTemp

            End If

            If urlVideo = "" Then
                videoInfo.errInfo = errorMsg
                Return videoInfo
            End If

            videoInfo.urlVideo = urlVideo

#End Region
            Return videoInfo

        Catch ex As Exception
            videoInfo.errInfo = "Excepion:" & ex.Message
            Return videoInfo
        End Try
    End Function
End Class
