''' <summary>
''' Reads a dotsub page for its flv video address and, for downloads, its thumbnail and title.
''' Absolute addresses are built by putting the site host in front of the relative paths found in
''' the page.
''' </summary>
Module DotSub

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

            If Func.from = FromType.Download Then
                If GarvoVia.ShowImage Then
                    Dim ImageUrl As String = Tools.regGet(str1, "image_src.*""").Replace("""", "")

                    If ImageUrl <> "" Then
                        ' The image_src match has its quotes removed, and the text after its first
                        ' "=" is the site-relative path that gets the host prefix.
                        ImageUrl = "http://dotsub.com" & ImageUrl.Substring(ImageUrl.IndexOf("=") + 1)
                        vInfo.urlImage = ImageUrl
                        vInfo.Image = Tools.GetImage(ImageUrl)
                    End If
                End If

                Dim vTitle As String = Tools.RemoveInvalidChars(Tools.regGet(str1, "meta.*title.*content.*""")).Replace("""", "")
                ' The title is the text after the last "=" of the matched meta tag, with its
                ' quotes already removed.
                vTitle = vTitle.Substring(vTitle.LastIndexOf("=") + 1)

                If vTitle <> "" Then
                    vInfo.Title = vTitle
                End If
            End If

            Dim url1 As String = Tools.regGet(str1, "mediaUri.*flv.*'").Replace("'", "")
            If url1 <> "" Then

                ' As with the image, the path after the first "=" of the mediaUri match gets the
                ' host prefix; with no "=", the whole match is used.
                url1 = "http://dotsub.com" & url1.Substring(url1.IndexOf("=") + 1).Trim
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
