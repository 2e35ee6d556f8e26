' Resolves an ESPN video page to a direct video address in two requests. The page is fetched to
' find a clip id and a player name, and those build the playlist XML request. The first item of
' that playlist supplies the asset path, headline and thumbnail. Title and thumbnail are read only
' for downloads, and any failure comes back as errInfo on the returned VideoInfo instead of being
' thrown.
Imports System.Xml

Module ESPNVideo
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

            ' The inner pattern finds text like video/clip?id=123-- and the outer one keeps its
            ' first run of digits, so 123; the next step keeps what follows a last "=", or the
            ' whole string when there is none.
            Dim id As String = Tools.regGet(Tools.regGet(str1, "\bvideo/\bclip.\w*=\d*--"), "\d*\d")
            id = id.Substring(id.LastIndexOf("=") + 1).Trim

            ' With quotes stripped, flashvars.player="abc" becomes flashvars.player=abc, and the
            ' text after the last "=" gives abc as the player name.
            Dim flashvars As String = Tools.regGet(str1, "flashvars.player.*""").Replace("""", "")
            flashvars = flashvars.Substring(flashvars.LastIndexOf("=") + 1).Trim()
            Dim playlistUrl = "http://sports.espn.go.com/videohub/mpf/config/player/playlist.xml?id=" & id & "&player=" & flashvars
            str1 = EasyHttp.Send(playlistUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")
            Dim xmlDoc As New XmlDocument()
            xmlDoc.Load(Tools.GetStream(str1))
            Dim xn = xmlDoc.SelectSingleNode("/playlist/channel/item")
            If Func.from = FromType.Download Then
                If GarvoVia.ShowImage Then
                    Dim ImageUrl As String = xn("thumbnailurl").InnerText
                    ' The thumbnail text in the playlist is a site-relative path, so it only
                    ' becomes usable once the asset host is put in front.
                    If ImageUrl <> "" Then ImageUrl = "http://assets.espn.go.com" & ImageUrl

                    If ImageUrl <> "" Then
                        vInfo.urlImage = ImageUrl
                        vInfo.Image = Tools.GetImage(ImageUrl)
                    End If
                End If
                Dim vTitle As String = Tools.RemoveInvalidChars(xn("headline").InnerText.Trim())
                If vTitle <> "" Then
                    vInfo.Title = vTitle
                End If
            End If

            Dim url1 As String = ""

            Dim assetNode = xn("asseturl")

            ' The high attribute is preferred over the node's own text; a missing asseturl node
            ' throws and is reported by the Catch below.
            If assetNode.HasAttribute("high") Then
                url1 = assetNode.Attributes("high").Value.Trim
            Else
                url1 = assetNode.InnerText.Trim
            End If

            assetNode = Nothing

            'http://brsseavideo-ak.espn.go.com/motion/mp4files/2012/0124/5679956.m4v

            If url1 <> "" Then
                ' Only the text after the first "=" is kept as the path under the motion host;
                ' with no "=", IndexOf gives -1 and the whole value is used.
                url1 = "http://brsseavideo-ak.espn.go.com/motion/" & url1.Substring(url1.IndexOf("=") + 1).Trim
                vInfo.urlVideo = Tools.UrlDecode(url1)
                Return vInfo
            Else
                vInfo.errInfo = Func.ErrorMsg
                Return vInfo
            End If

        Catch ex As Exception
            vInfo.errInfo = "Excepion:" & ex.Message
            Return vInfo
        End Try
    End Function
End Module
