Imports Newtonsoft.Json.Linq

''' <summary>
''' Reader for NarutoGet pages. It collects candidate player URLs from unescape(...) calls in the
''' page and hands each one to the matching host handler.
''' </summary>
Class Narutoget
    Public Shared Function GetInfo(ByVal url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        Try
            Dim html As String = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            ' The site suffix is stripped so that the title is only the episode name.
            Dim title As String = Tools.getTitle(html).Replace("- NarutoGet.com", "").Trim
            Dim keyword As String = Tools.RemoveInvalidChars(Tools.RemoveHtmlTags(Tools.regGet(Tools.regGet(html, "<b>Title:</b>.*?</tr>"), "<td.*?</td>")))
            If keyword <> "" Then
                ' When the "Title:" table cell is present, it is appended. For example, "Episode
                ' 12 - Name".
                title &= " - " & keyword
            End If
            If title <> "" Then
                vInfo.Title = title
            End If
            Dim videoDomain As String
            Dim path As String
            Dim arr As New ArrayList


            Dim mhttp As New Hashtable
            Dim unescapeCalls As ArrayList = Tools.regGetAll(html, "unescape\(.*?\)")
            If unescapeCalls IsNot Nothing AndAlso unescapeCalls.Count > 0 Then
                For Each s1 As String In unescapeCalls
                    ' The text is URL-decoded first so that getUrl can find the address inside the
                    ' escaped call.
                    s1 = Tools.UrlDecode(s1)
                    Dim s2 As String = Tools.getUrl(s1)
                    If s2 <> "" Then
                        ' Duplicates are skipped so that no player page is fetched twice.
                        If Not arr.Contains(s2) Then
                            arr.Add(s2)
                        End If
                    End If
                Next
            End If


            Dim videoUrl As String = ""
            ' Candidates are tried in page order, and the first non-empty link ends the search. If
            ' none answers, videoUrl stays empty.
            For Each s1 As String In arr

                ' New Uri throws on a relative or malformed address, which ends the whole lookup
                ' in the Catch below.
                Dim uri As New Uri(s1)
                videoDomain = uri.Host
                path = uri.AbsolutePath
                If path.Contains("medias") Then
                    videoUrl = getVideoUrlFromMedias(s1)
                    If videoUrl <> "" Then
                        Exit For
                    End If
                End If
                If path.Contains("googplayer") Then
                    videoUrl = getVideoUrlFromGoogle(s1)
                    If videoUrl <> "" Then
                        Exit For
                    End If
                End If
                If videoDomain.Contains("videoweed.es") Then
                    videoUrl = getVideoUrlFromVideoweed(s1)
                    If videoUrl <> "" Then
                        Exit For
                    End If
                End If
            Next
            ' No error text is set here, so a failed lookup shows only an empty urlVideo.
            vInfo.urlVideo = videoUrl
            Return vInfo
        Catch ex As Exception
            vInfo.errInfo = "Excepion:" + ex.Message
            Return vInfo
        End Try
    End Function
    ''' <summary>
    ''' Reads the URL after the 'file' key and returns it only if it checks as a video. Otherwise it
    ''' returns "".
    ''' </summary>
    Private Shared Function getVideoUrlFromGoogle(ByVal url As String)
        Dim html As String = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
        Dim videoUrl As String = Tools.regGet(html, "'file'.*")
        videoUrl = Tools.getUrl(videoUrl)
        If videoUrl <> "" Then
            If EasyHttp.isValideVideoUrl(videoUrl, "", "") Then Return videoUrl
        End If
        Return ""
    End Function
    Private Shared Function getVideoUrlFromMedias(ByVal url As String)
        Dim html As String = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
        Dim videoUrl As String = Tools.regGet(html, "'file'.*")
        videoUrl = Tools.getUrl(videoUrl)
        If videoUrl <> "" Then
            If EasyHttp.isValideVideoUrl(videoUrl, "", "") Then Return videoUrl
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Two-step lookup: the page's flashvars file and filekey are sent to the player API, whose
    ''' reply holds the media URL up to the first "&amp;".
    ''' </summary>
    Private Shared Function getVideoUrlFromVideoweed(ByVal url As String)
        Dim html As String = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
        Dim fileUrl As String = Tools.regGet(Tools.regGet(html, "flashvars.file="".*?"""), """.*?""").Replace("""", "").Trim
        Dim key As String = Tools.regGet(Tools.regGet(html, "flashvars.filekey="".*?"""), """.*?""").Replace("""", "").Trim
        Dim videoUrl As String = ""
        If fileUrl <> "" AndAlso key <> "" Then
            videoUrl = String.Format("http://www.videoweed.es/api/player.api.php?file={0}&key={1}", fileUrl, key)
            html = EasyHttp.Send(videoUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            videoUrl = Tools.regGet(html, "http.*?&").Replace("&", "").Trim
            If EasyHttp.isValideVideoUrl(videoUrl, "octet-stream", "") Then Return videoUrl
        End If
        Return ""
    End Function

End Class
