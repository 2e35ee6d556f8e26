''' <summary>
''' Looks up an ebaumsworld video from the numeric id in the page URL. That id selects the player
''' document at the env=id2 address, and this one response gives the title, the text between the
''' image tags and the text between the file tags. The thumbnail is fetched only when
''' GarvoVia.ShowImage is set. A missing file link gives Func.ErrorMsg, and any exception comes back
''' as errInfo with the message prefixed.
''' </summary>
Public Class ebaumsworld_com
    Public Shared Function getInfo(url As String) As VideoInfo
        Dim videoInfo = New VideoInfo()
        Try
            Dim result As [String] = ""
            ' The numeric id is 5 to 10 digits from the page URL. Without one, an empty VideoInfo
            ' is returned with no errInfo.
            Dim id As [String] = Tools.regGet(url, "\d{5,10}")

            If id = "" Then
                Return videoInfo
            End If

            Dim url2 As [String] = String.Format("http://www.ebaumsworld.com/video/player/{0}?env=id2", id)

            result = EasyHttp.Send(url2, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            Dim urlTitle As [String] = Tools.getTitle(result)

            Dim urlImage As [String] = Tools.copyBetween(result, "<image>", "</image>")

            Dim urlVideo As [String] = Tools.copyBetween(result, "<file>", "</file>")

            If GarvoVia.ShowImage Then
                If urlImage <> "" Then
                    videoInfo.urlImage = urlImage
                    videoInfo.Image = Tools.GetImage(urlImage)
                End If
            End If
            If urlTitle <> "" Then
                videoInfo.Title = urlTitle
            End If

            If urlVideo <> "" Then
                ' The file value is URL-decoded before use.
                videoInfo.urlVideo = Tools.UrlDecode(urlVideo)
                Return videoInfo
            Else
                videoInfo.errInfo = Func.ErrorMsg
                Return videoInfo
            End If

        Catch ex As Exception
            videoInfo.errInfo = "Excepion:" & ex.Message
            Return videoInfo
        End Try
    End Function
End Class
