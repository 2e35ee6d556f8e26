' Builds direct video links for several video sites, with one module or class per site, each
' exposing a getInfo function that takes a page URL and returns a VideoInfo. Each function gets a
' video ID from the URL, or fetches the page (and sometimes a second metadata document) through
' EasyHttp.Send. It then picks fields out of the text with Tools pattern and substring helpers,
' filling Title, urlImage/Image and urlVideo. Thumbnails are downloaded only when
' GarvoVia.ShowImage is set, and some sites collect the title and image only when Func.from is
' FromType.Download. Exceptions inside the Try blocks become errInfo text instead of reaching the
' caller.
Imports System
Module aBum
    ''' <summary>
    ''' Needs no page fetch. The video ID is the first purely numeric path segment, and the video
    ''' and thumbnail URLs are built from it. For example, a URL ending in /video/12345/my-clip.html
    ''' gives the ID 12345.
    ''' </summary>
    Public Function GetInfo(url As String) As VideoInfo
        Dim info = New VideoInfo()

        Try
            Dim VideoId = ""
            ' Splitting on '/' produces empty segments for '//' and for a trailing slash.
            ' IsNumeric rejects those, so only a real digit segment is taken.
            For Each s In url.Split("/"c)
                If IsNumeric(s) Then
                    VideoId = s
                    Exit For
                End If
            Next
            If VideoId = "" Then
                info.errInfo = "Video ID Error"
                Return info
            End If
            Dim title, urlVideo As String
            Dim urlImage As String
            ' LastIndexOf returns the position of the slash itself, so the substring keeps it. In
            ' the example this gives /my-clip before RemoveInvalidChars runs.
            title = Tools.RemoveInvalidChars(url.Substring(url.LastIndexOf("/")).Replace(".html", ""))
            urlVideo = "http://media.abum.com/video/src/" & VideoId & ".flv"
            urlImage = "http://var.media.abum.com/thumb/" & VideoId & ".jpg"
            ' The title and thumbnail are only gathered for a download; other callers get just the
            ' video link.
            If Func.from = FromType.Download Then
                If GarvoVia.ShowImage Then
                    If urlImage <> "" Then
                        info.urlImage = urlImage
                        info.Image = Tools.GetImage(urlImage)
                    End If
                End If
                If title <> "" Then
                    info.Title = title
                End If
            End If

            If urlVideo <> "" Then
                info.urlVideo = Tools.UrlDecode(urlVideo)
                Return info
            End If
            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Excepion:" & ex.Message
            Return info
        End Try
    End Function
End Module
Public Class allocine_fr
    ''' <summary>
    ''' Needs both the media number and the film number from the query string. If either is missing,
    ''' it returns a VideoInfo with no errInfo set.
    ''' </summary>
    Public Shared Function getInfo(url As [String]) As VideoInfo
        Dim info = New VideoInfo()

        Try
            ' Two passes keep each number tied to its parameter name. A URL containing cfilm=1234
            ' yields cfilm=1234 here and 1234 on the second pass, so digits elsewhere in the URL
            ' are never picked up.
            Dim sVideoId = Tools.regGet(url, "player_gen_cmedia=\d+")
            Dim sfilm = Tools.regGet(url, "cfilm=\d+")
            sVideoId = Tools.regGet(sVideoId, "\d+")
            sfilm = Tools.regGet(sfilm, "\d+")
            If sVideoId = "" Or sfilm = "" Then
                Return info
            End If
            Dim title As String
            Dim sThumb As String
            Dim hd_path As String
            Dim md_path As String
            Dim ld_path As String
            Dim vPath As String

            Dim sUrl = [String].Format("http://www.allocine.fr/ws/AcVisiondata.ashx?media={0}&ref={1}&typeref=film", sVideoId, sfilm)
            ' A single request to the site's data service; every field below is read from the
            ' quoted attributes of the returned text.
            Dim s2 = EasyHttp.Send(sUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            title = Tools.RemoveInvalidChars(Tools.copyBetween(s2, "refTitle=""", """"))
            sThumb = Tools.copyBetween(s2, "thumb=""", """")
            ld_path = Tools.copyBetween(s2, "ld_path=""", """")
            md_path = Tools.copyBetween(s2, "md_path=""", """")
            hd_path = Tools.copyBetween(s2, "hd_path=""", """")
            ' Prefers the highest quality available: hd_path, then md_path, then ld_path. The
            ' first non-empty one wins.
            vPath = hd_path
            If vPath = "" Then
                vPath = md_path
            End If
            If vPath = "" Then
                vPath = ld_path
            End If
            If GarvoVia.ShowImage Then
                If sThumb <> "" Then
                    info.urlImage = sThumb
                    info.Image = Tools.GetImage(sThumb)
                End If
            End If
            If title <> "" Then
                info.Title = title
            End If
            If vPath <> "" Then
                info.urlVideo = Tools.UrlDecode(vPath)
                Return info
            End If
            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Excepion:" & ex.Message
            Return info
        End Try
    End Function
End Class
Module aniBoom

    ''' <summary>
    ''' Fetches the page only for its title, then requests a details handler keyed by the movie ID,
    ''' which supplies the thumbnail and the FLV link.
    ''' </summary>
    Public Function getInfo(url As [String]) As VideoInfo
        Dim info = New VideoInfo()

        Try
            ' The ID is the first run of 4 to 10 digits anywhere in the URL.
            Dim sVideoId = Tools.regGet(url, "\d{4,10}")
            If sVideoId = "" Then
                Return info
            End If
            Dim html As [String]


            html = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            If html = "" Then
                info.errInfo = Func.ErrorMsg
                Return info
            End If
            ' A result from EasyHttp.Send that begins with Exception is treated as an error
            ' description and passed on unchanged as errInfo.
            If html.StartsWith("Exception") Then
                info.errInfo = html
                Return info
            End If
            Dim title As String
            Dim img As String
            Dim vUrl As String

            title = Tools.getTitle(html)
            If title <> "" Then
                info.Title = title
            End If
            vUrl = [String].Format("http://www.aniboom.com/animations/player/handlers/animationDetails.aspx?mode=&movieid={0}", sVideoId)
            html = EasyHttp.Send(vUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            If html <> "" Then
                ' The details response is URL-decoded first, so that the preview= and flv= values
                ' appear as plain http addresses the patterns can match. An empty response returns
                ' with only the title set.
                html = Tools.UrlDecode(html)
            Else
                Return info
            End If
            ' The lazy .*? stops at the first &, so the match ends where the next parameter
            ' begins. copyBetween then drops the preview= prefix and the & to leave just the
            ' address.
            img = Tools.copyBetween(Tools.regGet(html, "preview=http.*?&"), "preview=", "&")
            If GarvoVia.ShowImage Then
                If img <> "" Then
                    info.urlImage = img
                    info.Image = Tools.GetImage(img)
                End If
            End If

            vUrl = Tools.copyBetween(Tools.regGet(html, "flv=http.*?&"), "flv=", "&")

            If vUrl <> "" Then
                info.urlVideo = Tools.UrlDecode(vUrl)
                Return info
            End If
            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Excepion:" + ex.Message
            Return info
        End Try
    End Function

End Module
Public Class bild_de
    ''' <summary>
    ''' Works in two fetches. The article page gives the title and the address of a player XML, and
    ''' that XML gives the image and video addresses.
    ''' </summary>
    Public Shared Function getInfo(url As [String]) As VideoInfo
        Dim info = New VideoInfo()

        Try
            Dim html As String

            Dim vUrl As String
            html = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            Dim title As [String] = Tools.getTitle(html)

            ' The pattern is greedy, so the match runs to the last quote it can reach. The two
            ' replacements then strip the xmlsrc= prefix and every quote, leaving the bare
            ' address.
            vUrl = Tools.regGet(html, "xmlsrc=http.*""")
            vUrl = vUrl.Replace("xmlsrc=", "").Replace("""", "")


            Dim playerXml = EasyHttp.Send(vUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            Dim urlImage = Tools.copyBetween(playerXml, "img=""", """")
            Dim urlVideo = Tools.copyBetween(playerXml, "src=""", """")


            If GarvoVia.ShowImage Then
                If urlImage <> "" Then
                    info.urlImage = urlImage
                    info.Image = Tools.GetImage(urlImage)
                End If
            End If
            If title <> "" Then
                info.Title = title
            End If
            If urlVideo <> "" Then
                info.urlVideo = Tools.UrlDecode(urlVideo)
                Return info
            End If
            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Excepion:" + ex.Message
            Return info
        End Try
    End Function
End Class
Module Blip
    ''' <summary>
    ''' The title comes from the page, the thumbnail from its og:image tag, and the video link from
    ''' an RSS feed requested by ID.
    ''' </summary>
    Public Function getInfo(url As String) As VideoInfo
        Dim info = New VideoInfo()

        Try
            Dim res As String
            res = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            If res = "" Then
                info.errInfo = Func.ErrorMsg
                Return info
            End If
            If res.StartsWith("Exception") Then
                info.errInfo = res
                Return info
            End If
            Dim title As String = Tools.getTitle(res)
            If title <> "" Then
                info.Title = title
            End If
            ' The ID is read from the URL, not from the page. When none is found, the info returns
            ' with at most the title filled in.
            Dim id = Tools.regGet(url, "[\d+]{5,20}")
            If id = "" Then
                Return info
            End If

            If GarvoVia.ShowImage Then
                Dim img = Tools.getUrl(Tools.regGet(res, "property=""og:image"".*"""))
                If img <> "" Then
                    info.urlImage = img
                    info.Image = Tools.GetImage(img)
                End If
            End If
            Dim sUrl = String.Format("http://blip.tv/rss/flash/{0}", id)
            res = EasyHttp.Send(sUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            Dim result = ""

            ' Each matched media:content line is tried in order, and the first with a non-empty
            ' url attribute becomes the link. A feed with no such lines returns without errInfo.
            Dim all = Tools.regGetAll(res, "<media:content.*")
            If all.Count = 0 Then
                Return info
            End If
            For Each s As String In all
                Dim preUrl = Tools.copyBetween(s, "url=""", """")
                If preUrl <> "" Then
                    result = preUrl
                    Exit For
                End If
            Next
            If result <> "" Then
                ' Unlike most sites here, the link is stored as found, without UrlDecode.
                info.urlVideo = result
                Return info
            End If
            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Excepion:" + ex.Message
            Return info
        End Try
    End Function
End Module
Module Break
    ''' <summary>
    ''' Reads everything from the page itself: a file name and an access token from script
    ''' variables, combined into a playable link.
    ''' </summary>
    Public Function getInfo(url As [String]) As VideoInfo
        Dim info = New VideoInfo()

        Try
            Dim s As [String]
            s = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            ' A page containing sitemap404msg counts as missing and is reported with the shared
            ' error message.
            If s = "" Or s.Contains("sitemap404msg") Then
                info.errInfo = Func.ErrorMsg
                Return info
            End If
            If s.StartsWith("Exception") Then
                info.errInfo = s
                Return info
            End If
            If Func.from = FromType.Download Then
                ' The page title carries a trailing nbsp;Video fragment, which is removed.
                Dim title = Tools.getTitle(s).Replace("nbsp;Video", "")

                If title <> "" Then
                    info.Title = title
                End If
                If GarvoVia.ShowImage Then
                    Dim img = Tools.getUrl(Tools.regGet(s, "\bimage_src.*href=.http.*jpg"))
                    If img <> "" Then
                        info.urlImage = img
                        info.Image = Tools.GetImage(img)
                    End If
                End If
            End If

            Dim sUrl As String = ""
            Dim sUrlHD As String = ""
            Dim token As String = ""
            ' For example, sGlobalToken='abc123' becomes sGlobalToken=abc123 once the quotes are
            ' removed, then abc123 once the prefix is removed and the result trimmed.
            token = Tools.regGet(s, "sGlobalToken='.*?'").Replace("'", "")
            token = token.Replace("sGlobalToken=", "").Trim()
            ' The standard file name is tried first. If it matches, the HD name is never
            ' consulted, and the link is the name plus .flv? plus the token.
            sUrl = Tools.getUrl(Tools.regGet(s, "sGlobalFileName='.*?'"))
            If sUrl <> "" Then
                info.urlVideo = sUrl + ".flv?" + token
                Return info
            End If

            sUrlHD = Tools.getUrl(Tools.regGet(s, "sGlobalFileNameHDD='.*?'"))
            If sUrlHD <> "" Then
                ' For HD, the file is an mp4 and the token is appended the same way.
                info.urlVideo = sUrlHD + ".mp4?" + token
                ' ExtName is set only on this branch; the .flv result leaves it as VideoInfo
                ' initialises it.
                info.ExtName = "mp4"
                Return info
            End If

            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Exception:" & ex.Message
            Return info
        End Try
    End Function
End Module
Public Class bundesliga_de
    Public Shared Function getInfo(url As [String]) As VideoInfo
        Dim info = New VideoInfo()

        Try
            ' Removes the bundesliga-tv path fragment so the request goes to the plain page
            ' address.
            Dim pageUrl = url.Replace("/?f=/de/bundesliga-tv", "")

            Dim s As [String]
            s = EasyHttp.Send(pageUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            Dim title = Tools.RemoveInvalidChars(Tools.copyBetween(s, "<div class=""title"">", "</div>"))
            ' The ID sits inside a percent-encoded player parameter, between the encoded forms of
            ' make_playlist.php?flv= and &img, so it can still contain escapes.
            Dim sVideoId = Tools.copyBetween(s, "make_playlist.php%3Fflv%3D", "%26img")
            If sVideoId = "" Then
                Return info
            End If
            ' No thumbnail is looked up for this site; the link is a fixed server path plus the
            ' ID.
            Dim sLoadUrl = [String].Format("http://btd-flv-lbwww-01.odmedia.net/bundesliga/{0}", sVideoId)
            If title <> "" Then
                info.Title = title
            End If
            If sLoadUrl <> "" Then
                ' UrlDecode resolves any percent escapes carried over from the encoded ID before
                ' the link is stored.
                info.urlVideo = Tools.UrlDecode(sLoadUrl)
                Return info
            End If
            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Excepion:" + ex.Message
            Return info
        End Try
    End Function
End Class
Module Buzznet
    ''' <summary>
    ''' The video link is the first http...flv match in the page. For downloads, the numeric path
    ''' segment of the URL is used to find the matching .jpg thumbnail.
    ''' </summary>
    Public Function getInfo(url As String) As VideoInfo
        Dim info = New VideoInfo()

        Try
            Dim src = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            If src = "" Then
                info.errInfo = Func.ErrorMsg
                Return info
            End If
            If src.StartsWith("Exception") Then
                info.errInfo = src
                Return info
            End If
            Dim title As String
            Dim FileName As String
            Dim Photo As String
            If Func.from = FromType.Download Then
                Dim arr = url.Split("/"c)
                FileName = ""
                For Each s In arr
                    If IsNumeric(s) Then
                        FileName = s
                        Exit For
                    End If
                Next
                If GarvoVia.ShowImage Then
                    ' The file name is spliced into the pattern, so the segment 98765 gives
                    ' http.*98765.jpg. With no numeric segment, the pattern reduces to http.*.jpg.
                    Photo = Tools.regGet(src, "http.*" & FileName & ".jpg")
                    If Photo <> "" Then
                        info.urlImage = Photo
                        info.Image = Tools.GetImage(Photo)
                    End If
                End If
                title = Tools.getTitle(src)
                If title <> "" Then
                    info.Title = title
                End If
            End If
            ' Greedy .* means the match extends to the last flv it can reach after the first http.
            Dim urlVideo = Tools.regGet(src, "http.*flv")

            If urlVideo <> "" Then
                info.urlVideo = Tools.UrlDecode(urlVideo)
                Return info
            End If

            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Excepion:" & ex.Message
            Return info
        End Try
    End Function
End Module
Public Class clipfish_de
    ''' <summary>
    ''' Queries the site's XML video-info endpoint by ID and reads the title, image and file name
    ''' from its elements.
    ''' </summary>
    Public Shared Function getInfo(url As [String]) As VideoInfo
        Dim info = New VideoInfo()

        Try
            ' The ID is the first run of 5 to 10 digits in the URL. If there is none, an empty
            ' VideoInfo is returned with no errInfo.
            Dim VideoId As Object = Tools.regGet(url, "\d{5,10}")
            If VideoId = "" Then
                Return info
            End If
            Dim sLoadUrl = [String].Format("http://www.clipfish.de/devxml/videoinfo/{0}", VideoId)
            Dim s2 = EasyHttp.Send(sLoadUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            ' The CDATA wrappers are part of the start and end markers, so the extracted title and
            ' filename exclude them.
            Dim title = Tools.copyBetween(s2, "<title><![CDATA[", "]]></title>")
            Dim urlImage = Tools.copyBetween(s2, "<imageurl>", "</imageurl>")
            Dim urlVideo = Tools.copyBetween(s2, "<filename><![CDATA[", "]]></filename>")
            If GarvoVia.ShowImage Then
                If urlImage <> "" Then
                    info.urlImage = urlImage
                    info.Image = Tools.GetImage(urlImage)
                End If
            End If
            If title <> "" Then
                info.Title = title
            End If
            If urlVideo <> "" Then
                info.urlVideo = Tools.UrlDecode(urlVideo)
                Return info
            End If
            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Excepion:" + ex.Message
            Return info
        End Try
    End Function
End Class
Module CurrentTV
    ''' <summary>
    ''' Extracts everything from the page, where the link appears in a script call that sets a
    ''' player variable.
    ''' </summary>
    Public Function getInfo(url As String) As VideoInfo
        Dim info = New VideoInfo()

        Try
            Dim res = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            If res = "" Then
                info.errInfo = Func.ErrorMsg
                Return info
            End If
            If res.StartsWith("Exception") Then
                info.errInfo = res
                Return info
            End If
            Dim title As String
            Dim sImg As String
            Dim urlVideo As String
            If Func.from = FromType.Download Then
                ' The title is the last path segment without .htm. For a URL ending
                ' /12345_my-clip.htm, it is 12345_my-clip.
                title = url.Substring(url.LastIndexOf("/") + 1).Replace(".htm", "")
                If title <> "" Then
                    info.Title = title
                End If
                If GarvoVia.ShowImage Then
                    ' First finds the script line that sets thumbUrl, then narrows it below to
                    ' just the http...jpg part.
                    sImg = Tools.regGet(res, "so.addVariable.*thumbUrl.*http.*jpg")
                    If sImg <> "" Then
                        sImg = Tools.regGet(sImg, "http.*jpg")
                        info.urlImage = sImg
                        info.Image = Tools.GetImage(sImg)
                    End If
                End If
            End If
            ' First narrows to the so.addVariable text holding an flv address, then cuts that down
            ' to just the http...flv part, so the surrounding script text is dropped.
            urlVideo = Tools.regGet(res, "so.addVariable.*http.*flv")

            urlVideo = Tools.regGet(urlVideo, "http.*flv")

            If urlVideo <> "" Then
                info.urlVideo = urlVideo
                Return info
            End If
            info.errInfo = Func.ErrorMsg
            Return info
        Catch ex As Exception
            info.errInfo = "Excepion:" + ex.Message
            Return info
        End Try
    End Function
End Module
