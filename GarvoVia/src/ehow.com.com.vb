Module ehow
    Public Function GetInfo(url As String) As VideoInfo
        Dim vInfo As New VideoInfo
        Try

            If (Not url.StartsWith("http://")) AndAlso (Not url.StartsWith("https://")) Then
                url = "http://" & url
            End If

            Dim str1 = EasyHttp.Send(url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            If str1 = "" Then
                vInfo.errInfo = Func.ErrorMsg
                Return vInfo
            End If

            If str1.StartsWith("Exception") Then
                vInfo.errInfo = str1
                Return vInfo
            End If

            ' The first http...flv match is the video link. It also locates the thumbnail.
            Dim url1 As String = Tools.regGet(str1, "http.*flv")

            If Func.from = FromType.Download Then
                Dim vTitle As String = Tools.getTitle(str1)
                If vTitle <> "" Then
                    vInfo.Title = vTitle
                End If
                If GarvoVia.ShowImage Then
                    Dim imageUrl As String = ""
                    If url1 <> "" Then
                        ' 3465455-scarlett_s_feline_fantasy_game_2.flv"
                        Dim fName As String = url1.Substring(url1.LastIndexOf("/") + 1).Trim

                        ' The file name is cut at its last dot. For example,
                        ' "3465455-scarlett_s_feline_fantasy_game_2.flv" gives
                        ' "3465455-scarlett_s_feline_fantasy_game_2".
                        Dim dotPos As Integer = fName.LastIndexOf(".")
                        ' With no dot, LastIndexOf gives -1 and the whole name is kept.
                        If dotPos >= 0 Then fName = fName.Substring(0, dotPos).Trim

                        ' The thumbnail is the first jpg link in the page whose URL contains the
                        ' video file name.
                        imageUrl = Tools.regGet(str1, "http.*" & System.Text.RegularExpressions.Regex.Escape(fName) & ".*jpg")

                    End If
                    If imageUrl <> "" Then
                        vInfo.urlImage = imageUrl
                        vInfo.Image = Tools.GetImage(imageUrl)
                    End If
                End If

            End If

            If url1 <> "" Then
                ' The matched link is returned as it stands in the page, without URL-decoding.
                vInfo.urlVideo = url1
                Return vInfo
            Else
                vInfo.errInfo = Func.ErrorMsg
                Return vInfo
            End If
        Catch ex As Exception
            vInfo.errInfo = "Exception:" & ex.Message
            Return vInfo
        End Try
    End Function
End Module
