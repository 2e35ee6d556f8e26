''' <summary>
''' Reads a DanceJam page for a video address and a thumbnail, and takes the title from the page
''' address itself. When the player points at YouTube, the whole result comes from GarvoVia's own
''' GetInfo instead.
''' </summary>
Module DanceJam
    Public Function GetInfo(url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        Try
            Dim str1 = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            If str1 = "" Then
                vInfo.errInfo = Func.ErrorMsg
                Return vInfo
            End If
            If str1.StartsWith("Exception") Then
                vInfo.errInfo = str1
                Return vInfo
            End If
            ' The title is the last path segment after its first hyphen, so /123-some-move gives
            ' some-move; with no hyphen, IndexOf gives -1 and the whole segment is kept.
            Dim title As String = Tools.RemoveInvalidChars(url.Substring(url.LastIndexOf("/")))
            title = title.Substring(title.IndexOf("-") + 1)
            ' The player's file setting is URL-decoded before the address is pulled out, and it is
            ' decoded once more when stored.
            Dim urlVideo As String = Tools.getUrl(Tools.UrlDecode(Tools.regGet(str1, "file.*http.*width")))
            ' The thumbnail is the jpg address that comes before a rel= attribute in the page.
            Dim strImage As String = Tools.getUrl(Tools.regGet(str1, "http.*jpg.*rel="))
            If Func.from = FromType.Download Then
                If GarvoVia.ShowImage Then

                    If strImage <> "" Then
                        vInfo.urlImage = strImage
                        vInfo.Image = Tools.GetImage(strImage)
                    End If
                End If
                If title <> "" Then
                    vInfo.Title = title
                End If
            End If
            ' For an embedded YouTube player, the result is replaced by the YouTube lookup of the
            ' player's address. The title and image gathered here are dropped.
            If urlVideo.Contains("youtube.com") Then
                vInfo = New GarvoVia().GetInfo(urlVideo, Func.from)
            Else
                If urlVideo <> "" Then
                    vInfo.urlVideo = Tools.UrlDecode(urlVideo)
                Else
                    vInfo.errInfo = Func.ErrorMsg
                End If
            End If
            Return vInfo
        Catch ex As Exception
            vInfo.errInfo = "Excepion:" & ex.Message
            Return vInfo
        End Try
    End Function
End Module
