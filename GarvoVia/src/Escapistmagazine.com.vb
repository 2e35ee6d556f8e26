''' <summary>
''' Resolves an Escapist video page to a media file by fetching the page, finding the player config
''' script address in it, then fetching that script and taking the first media URL it contains.
''' Title and thumbnail are gathered between the two requests, and only for downloads. The file
''' extension of the media URL is stored as ExtName.
''' </summary>
Module Escapistmagazine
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

            ' Without a config script address there is nothing to fetch second, so an empty match
            ' ends the lookup before title or image work.
            Dim configUrl As String = Tools.getUrl(Tools.regGet(str1, "\bconfig=http://.*/config/.*js?"""))
            'http://www.escapistmagazine.com/videos/view/qtindies-presents-experimental/1031-Console-Reviews-Hitman-Absolution
            '.../ -->%5D/%7B1%7D.mp4

            If configUrl = "" Then
                vInfo.errInfo = Func.ErrorMsg
                Return vInfo
            End If

            If Func.from = FromType.Download Then

                Dim vTitle As String = Tools.getTitle(str1)
                If vTitle <> "" Then
                    vInfo.Title = vTitle
                End If

                ' Thumbnail errors are swallowed here so that a failed image never stops the video
                ' lookup.
                Try
                    If GarvoVia.ShowImage Then
                        Dim ImageUrl As String = Tools.getUrl(Tools.regGet(str1, "\bimage_src.*http.*jpg"))

                        If ImageUrl <> "" Then
                            vInfo.urlImage = ImageUrl
                            vInfo.Image = Tools.GetImage(ImageUrl)
                            If vInfo.Image Is Nothing Then
                                ' When the page thumbnail cannot be loaded, the site logo is used
                                ' as the image while urlImage keeps the page thumbnail address.
                                vInfo.Image = Tools.GetImage("http://cdn.themis-media.com/themes/escapistmagazine/default/images/logo.png")
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If

            ' The config script gets the same empty and "Exception" checks as the page itself.
            str1 = EasyHttp.Send(configUrl, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            If str1 = "" Then
                vInfo.errInfo = Func.ErrorMsg
                Return vInfo
            End If

            If str1.StartsWith("Exception") Then
                vInfo.errInfo = str1
                Return vInfo
            End If

            ' Takes the first address with a scheme of three or more letters and a path ending in
            ' mp4, flv, wmv, avi or mov; query characters are allowed before the extension.
            Dim urlVideo As String = Tools.regGet(str1, "[a-zA-Z]{3,}://[a-zA-Z0-9\.\-]+/*[a-zA-Z0-9/\\%_.-]*\?*[a-zA-Z0-9/\\%_.=&amp;]*\.(mp4|flv|wmv|avi|mov)")


            If urlVideo <> "" Then
                vInfo.urlVideo = urlVideo.Trim()
                ' The extension is the text after the last dot, so an address ending in clip.mp4
                ' gives mp4.
                Dim extName As String = urlVideo.Substring(urlVideo.LastIndexOf(".") + 1).Trim()
                vInfo.ExtName = extName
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
