Imports System.Web
Imports System.Xml
Imports System.IO

Public Class YouTube

    Private Class ytSignature
        Public Property itag As String = ""
        Public Property sigEncrypted As String = ""
        Public Property sigDecryptedByLocal As String = ""
        Public Property sigDecryptedByServer As String = ""
        Public Property videourl As String = ""
    End Class

    Public Shared Function GetInfo(ByVal url As String) As VideoInfo

        Dim vInfo = New VideoInfo

        Try

            Dim bIs_GetVideoInfo_url As Boolean = GarvoVia.isYouTubeGetVideoInfoUrl(url)

            Dim videoUri = New Uri(url)
            Dim VideoID As String = Tools.parseQueryString(videoUri).Item("v")
            If VideoID Is Nothing OrElse VideoID = "" Then
                VideoID = Tools.parseQueryString(videoUri).Item("video_id")
            End If
            If VideoID Is Nothing OrElse VideoID = "" Then
                VideoID = Tools.UrlDecode(Tools.parseQueryString(videoUri).Item("video_ids"))
                If VideoID IsNot Nothing AndAlso VideoID <> "" Then
                    If VideoID.Contains(",") Then
                        VideoID = VideoID.Split(","c)(0)
                    End If
                End If
            End If


            vInfo.urlSource = url

            Dim hQuery As Hashtable = Nothing


            Dim videoInfoFields As New Hashtable


            Dim signatures As ytSignature() = Nothing


            Dim url_video_info As String = String.Format("http://www.youtube.com/get_video_info?video_id={0}&asv=3&el=detailpage&hl=en_US&sts=1588", VideoID)

            Dim result As String = EasyHttp.Send(url_video_info, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            Dim VideoTitle As String = getVideoTitle(result)

            Dim VideoThumnail As String = ""


            If result.StartsWith("Exception") Then
                vInfo.addLogs("  exception:" & result)
                Return vInfo
            End If

            videoInfoFields = compat_parse_qs(result)

            If videoInfoFields.ContainsKey("title") Then
                If VideoTitle = "" Then
                    VideoTitle = Tools.RemoveInvalidChars(Tools.UrlDecode(videoInfoFields("title")))
                End If
            End If

            If videoInfoFields.ContainsKey("thumbnail_url") Then
                If VideoThumnail = "" Then
                    VideoThumnail = Tools.UrlDecode(videoInfoFields("thumbnail_url"))
                End If
            End If

            If videoInfoFields.ContainsKey("url_encoded_fmt_stream_map") Then
                Dim query_url_encoded_fmt_stream_map As String = videoInfoFields("url_encoded_fmt_stream_map").ToString
                If Not query_url_encoded_fmt_stream_map.Contains(",") Then
                    query_url_encoded_fmt_stream_map = Tools.UrlDecode(query_url_encoded_fmt_stream_map)
                End If
                Dim query_url_encoded_fmt_stream_maps As String() = query_url_encoded_fmt_stream_map.Split(","c)

                hQuery = New Hashtable

                For Each streamEntry As String In query_url_encoded_fmt_stream_maps
                    Dim NewHash As Hashtable = compat_parse_qs(streamEntry)
                    If NewHash.ContainsKey("itag") AndAlso NewHash.ContainsKey("url") Then
                        Dim itag As String = NewHash.Item("itag")

                        Dim sb_url As New System.Text.StringBuilder
                        sb_url.Append(System.Web.HttpUtility.UrlDecode(NewHash.Item("url")))
                        If Not sb_url.ToString.Contains("itag=") Then
                            sb_url.Append(String.Format("&itag={0}", itag))
                        End If

                        If NewHash.ContainsKey("signature") Then
                            sb_url.Append(String.Format("&signature={0}", NewHash.Item("signature")))

                        ElseIf NewHash.ContainsKey("sig") Then
                            sb_url.Append(String.Format("&signature={0}", NewHash.Item("sig")))

                        ElseIf NewHash.ContainsKey("s") Then
                            Dim encryptedSig As String = NewHash.Item("s")

                            vInfo.addLogs(String.Format("signature length:{0} ({1}:{2}), itag={3}", encryptedSig.Length, encryptedSig.Split("."c)(0).Length, (encryptedSig & ".").Split("."c)(1).Length, itag))

                            Dim decryptedSig As String = decrypt_signature(encryptedSig)


                            sb_url.Append(String.Format("&signature={0}", decryptedSig))

                            Try

                                Dim idx As Integer = 0
                                If signatures Is Nothing Then
                                    idx = 0
                                Else
                                    idx = signatures.Length
                                End If
                                ReDim Preserve signatures(idx)
                                signatures(idx) = New ytSignature
                                With signatures(idx)
                                    .itag = itag
                                    .sigDecryptedByLocal = decryptedSig
                                    .sigEncrypted = encryptedSig
                                End With

                            Catch ex As Exception

                            End Try

                        End If

                        If Not sb_url.ToString.Contains("ratebypass") Then
                            sb_url.Append(String.Format("&ratebypass={0}", "yes"))
                        End If

                        If NewHash.ContainsKey("quality") Then
                            sb_url.Append(String.Format("&quality={0}", NewHash.Item("quality")))
                        End If

                        If Not hQuery.ContainsKey(itag) Then
                            hQuery.Add(itag, sb_url.ToString())
                        End If

                    End If
                Next

                formatVideoUrl(hQuery, vInfo)


            Else
                If videoInfoFields.ContainsKey("reason") Then
                    Dim reason As String = Tools.UrlDecode(videoInfoFields.Item("reason"))
                    VideoTitle = Tools.RemoveInvalidChars(reason)
                    vInfo.errInfo = reason
                End If
            End If

            If Func.from = FromType.Download Then

                vInfo.Title = VideoTitle

                If GarvoVia.ShowImage Then

                    If VideoThumnail = "" Then
                        VideoThumnail = GetYouTubeurlImage(VideoID, result)
                    End If
                    vInfo.urlImage = VideoThumnail
                    vInfo.Image = Tools.GetImage(VideoThumnail)

                End If

            End If

            Try

                If signatures IsNot Nothing Then
                    vInfo.addLogs("  #[check video url] start...")
                    Dim checkResult As String = ""
                    If Not EasyHttp.isValideVideoUrl(vInfo.urlVideo, "", checkResult) Then
                        vInfo.addLogs("  #[check video url] end... ERROR!")
                        vInfo.addLogs("  #[request to server] start...")
                        Dim sb As New System.Text.StringBuilder
                        For Each sig As ytSignature In signatures
                            sb.Append(sig.sigEncrypted & "#")
                        Next

                        Dim sigTrimed As String = sb.ToString.Trim("#"c)
                        sigTrimed = Tools.Base64.Encoder(sigTrimed)
                        Dim session As String = Tools.Md5FromString(String.Format("{0}+SESSION_SALT_PLACEHOLDER", sigTrimed))
                        Dim from As String = "www.videotool.example"
                        Dim params As String = String.Format("sig={0}&session={1}&from={2}", sigTrimed, session, from)
                        Dim serviceUrl As String = "http://support.videotool.example/client/youtube-decrypt.php"

                        Dim newResult As String = EasyHttp.Send(serviceUrl, params, EasyHttp.HTTPMethod.POST, "http://www.videotool.example/video-download-capture.html", Nothing, from)

                        If newResult <> "" AndAlso Not newResult.Contains("Exception") AndAlso Not newResult.Contains("Error") AndAlso Not newResult.Contains("invalid request") AndAlso Not newResult.Contains("invalid args") AndAlso Not newResult.Contains("unauthorized access") Then

                            Dim response As Stream = Tools.GetStreamFromString(newResult)

                            Dim doc As New XmlDocument()
                            doc.XmlResolver = Nothing
                            doc.Load(response)

                            Dim items As XmlNodeList = doc.SelectNodes("/zenvitor/item")

                            If items IsNot Nothing Then
                                vInfo.addLogs("  #[request to server] reponse OK! nodes count: " & items.Count)

                                Dim hEncryptedDecrypted As New Hashtable

                                For Each item As XmlNode In items
                                    Dim encrypted As String = item.Attributes("encrypted").Value.Trim
                                    Dim decrypted As String = item.Attributes("decrypted").Value.Trim
                                    If Not hEncryptedDecrypted.ContainsKey(encrypted) Then
                                        hEncryptedDecrypted.Add(encrypted, decrypted)
                                    End If
                                Next

                                If hEncryptedDecrypted.Count > 0 Then
                                    For Each ysig As ytSignature In signatures
                                        ysig.sigDecryptedByServer = hEncryptedDecrypted(ysig.sigEncrypted)
                                    Next


                                    Dim hDecryptUrls As New Hashtable


                                    For Each de As DictionaryEntry In hQuery

                                        Dim itag As String = de.Key
                                        Dim videourl As String = de.Value
                                        For Each ysig As ytSignature In signatures
                                            If itag = ysig.itag AndAlso videourl.Contains(ysig.sigDecryptedByLocal) Then
                                                videourl = videourl.Replace(ysig.sigDecryptedByLocal, ysig.sigDecryptedByServer)
                                                hDecryptUrls.Add(itag, videourl)
                                                Exit For
                                            End If
                                        Next

                                    Next

                                    vInfo.urlVideo = ""
                                    formatVideoUrl(hDecryptUrls, vInfo)


                                End If

                            Else
                                vInfo.addLogs("  #[request to server] reponse OK! but nodes is nothing")
                            End If

                        Else
                            vInfo.addLogs("  #[request to server] end... " & newResult)
                        End If

                        vInfo.addLogs("  #[request to server] end")

                    Else
                        vInfo.addLogs("  #[check video url] end... OK!")
                    End If

                End If

            Catch ex As Exception
                vInfo.addLogs(ex.Message)
            End Try


        Catch ex As Exception
            vInfo.errInfo = ex.Message
        End Try

        Return vInfo

    End Function
    Public Shared Function getVideoTitle(ByVal html As String) As String

        Dim videoTitle As String = Tools.getTitle(html).Replace("- YouTube", "").Trim
        If videoTitle = "" Then
            videoTitle = Tools.RemoveInvalidChars(Tools.regGet(Tools.regGet(Tools.regGet(html, "meta name=""title"" content="".*?"""), "content="".*?"""), """.*?""").Replace("""", "").Trim)
            If videoTitle = "" Then
                videoTitle = Tools.RemoveInvalidChars(Tools.regGet(Tools.regGet(Tools.regGet(html, "meta property=""og:title"" content="".*?"""), "content="".*?"""), """.*?""").Replace("""", "").Trim)
                If videoTitle = "" Then
                    videoTitle = Tools.RemoveInvalidChars(Tools.regGet(Tools.regGet(Tools.regGet(html, "meta name=""twitter:title"" content="".*?"""), "content="".*?"""), """.*?""").Replace("""", "").Trim)
                End If
            End If
        End If

        Return videoTitle

    End Function
    Private Shared Sub formatVideoUrl(ByVal video_hashTable As Hashtable, ByRef vi As VideoInfo)
        Try
            Dim youtubefiles As New VideoInfo.YouTube
            For Each entry As DictionaryEntry In video_hashTable
                Try
                    With youtubefiles
                        Dim theUrl As String = entry.Value
                        Dim itag As Integer = Integer.Parse(entry.Key)
                        .itags.Add(theUrl)
                        Select Case itag
                            Case 38
                                .itag38_HD_3072p = theUrl
                                Exit Select
                            Case 37 ''1080p (mp4)
                                .itag37_HD_1080P = theUrl
                                Exit Select
                            Case 22 ''720P (mp4)
                                .itag22_HD_720P = theUrl
                                Exit Select
                            Case 18 ''Low Quality MP4/AVC
                                .itag18_MP4 = theUrl
                                Exit Select
                            Case 46 ''1080p (webm)
                                .itag46_WEBM_1080P = theUrl
                                Exit Select
                            Case 45 ''720p (webm)
                                .itag45_WEBM_720P = theUrl
                                Exit Select
                            Case 44 ''480P  (webm)
                                .itag44_WEBM_480P = theUrl
                                Exit Select
                            Case 43 ''360P  (webm)
                                .itag43_WEBM_360p = theUrl
                                Exit Select
                            Case 35 ''480P
                                .itag35_FLV_480P = theUrl
                                Exit Select
                            Case 34 ''360P
                                .itag34_FLV_360P = theUrl
                                Exit Select
                            Case 6 ''270P
                                .itag6_FLV_270P = theUrl
                                Exit Select
                            Case 5 ''240P
                                .itag5_FLV_240P = theUrl
                                Exit Select
                            Case 36
                                .itag36_3GP_240P = theUrl
                                Exit Select
                            Case 17 ''144P
                                .itag17_3GP_144P = theUrl
                                Exit Select
                            Case 84 '720P
                                .itag84_3D_720P = theUrl
                                Exit Select
                            Case 85 '520P
                                .itag85_3D_520P = theUrl
                                Exit Select
                            Case 82 '360P
                                .itag82_3D_360P = theUrl
                                Exit Select
                            Case 83 '240p
                                .itag83_3D_240p = theUrl
                                Exit Select
                        End Select
                    End With
                Catch ex As Exception
                    vi.addLogs(ex.ToString)
                End Try
            Next
            vi.YouTubeVideoUrls = youtubefiles

            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag22_HD_720P
            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag37_HD_1080P
            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag18_MP4
            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag38_HD_3072p


            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag35_FLV_480P
            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag34_FLV_360P

            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag45_WEBM_720P
            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag44_WEBM_480P
            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag43_WEBM_360p
            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag46_WEBM_1080P


            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag6_FLV_270P
            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag5_FLV_240P

            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag36_3GP_240P
            If vi.urlVideo = "" Then vi.urlVideo = youtubefiles.itag17_3GP_144P

        Catch ex As Exception
            vi.addLogs(ex.ToString)
        End Try



    End Sub
    Private Shared Function GetYouTubeurlImage(ByVal VideoID As String, ByVal result As String) As String

        Dim urlImage As String = Tools.getUrl(Tools.regGet(result, "og:image.*http.*jpg"))

        If urlImage = "" Then
            urlImage = "http://i.ytimg.com/vi/" & VideoID & "/default.jpg"
        End If

        Return urlImage


    End Function
    Public Shared Function decrypt_signature(ByVal content As String) As String

        Dim chars() As Char = content.ToCharArray
        Dim sigLength As Integer = content.Length

        Dim sb As New System.Text.StringBuilder


        Dim f() As String = Nothing
        Select Case sigLength
            Case 79
                f = {"54", "77:54", "39", "53:39", "78", "38:34", "0", "33:29", "34", "28:9", "29", "8:0", "9"}
            Case 81
                f = {"56", "79:56", "41", "55:41", "80", "40:34", "0", "33:29", "34", "28:9", "29", "8:0", "9"}
            Case 82
                f = {"36", "79:67", "81", "66:40", "33", "39:36", "40", "35", "0", "67", "32:0", "34"}
            Case 83
                f = {"6", "3:6", "33", "7:24", "0", "25:33", "53", "34:53", "24", "54:"}
            Case 84
                f = {"83:36", "2", "35:26", "3", "25:3", "26"}
            Case 85
                f = {"2:8", "0", "9:21", "65", "22:65", "84", "66:82", "21"}
            Case 86
                f = {"83:85", "26", "79:46", "85", "45:36", "30", "35:30", "46", "29:26", "82", "25:1"}
                If content.Contains(".") Then
                    Dim t() As String = content.Split("."c)
                    If t(0).Length = 42 AndAlso t(1).Length = 43 Then
                        Return t(0).Substring(2) & "." & t(1).Substring(0, 20) & t(1).Substring(39, 1) & t(1).Substring(21, 18) & t(1).Substring(20, 1)
                    End If
                    If t(0).Length = 43 AndAlso t(1).Length = 42 Then
                        Return t(0).Substring(3) & "." & t(1).Substring(0, t(1).Length - 2)
                    End If
                End If
            Case 87
                f = {"4:23", "86", "24:85"}
            Case 88
                f = {"48", "81:67", "82", "66:62", "85", "61:48", "67", "47:12", "3", "11:3", "2", "12"}
            Case 90
                f = {"25", "3:25", "2", "26:40", "77", "41:77", "89", "78:81"}
            Case 92
                f = {"25", "3:25", "0", "26:42", "79", "43:79", "91", "80:83"}


        End Select
        If Not f Is Nothing Then
            For Each part As String In f
                If part.Contains(":") Then
                    Dim tmp() As String = part.Split(":"c)
                    Dim idx1 As String = tmp(0)
                    Dim idx2 As String = tmp(1)
                    If idx1 = "" Then
                        idx1 = 0
                    End If
                    If idx2 = "" Then
                        idx2 = chars.Length
                    End If
                    sb.Append(Tools.get_sequence(chars, idx1, idx2))
                Else
                    sb.Append(chars(Integer.Parse(part)))
                End If
            Next

            Return sb.ToString


        Else

            Return content

        End If

    End Function


    Private Shared Function compat_parse_qs(ByVal content As String) As Hashtable
        Dim contents() As String = content.Split("&"c, ";"c)


        Dim qs_dict As New Hashtable


        For Each value As String In contents
            If value.Contains("=") Then

                Dim parts() As String = value.Split("="c)
                Dim eq_name As String = parts(0)
                Dim eq_value As String = parts(1)

                eq_name = eq_name.Replace("+", " ")
                eq_value = eq_value.Replace("+", " ")

                If Not qs_dict.ContainsKey(eq_name) Then
                    qs_dict.Add(eq_name, eq_value)
                End If


            Else
                If Not qs_dict.ContainsKey(value) Then
                    qs_dict.Add(value, "")
                End If

            End If

        Next


        Return qs_dict


    End Function


End Class
