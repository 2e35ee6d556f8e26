Imports System.Text.RegularExpressions
Imports Newtonsoft.Json
Imports System.Web

''' <summary>
''' Looks up a Facebook video page. The title comes from the page itself, and the thumbnail and
''' stream links come from the first params array embedded in it.
''' </summary>
Class FaceBook
    Public Shared Function GetInfo(Url As String, Optional Type As FromType = FromType.Download) As VideoInfo
        Dim vInfo = New VideoInfo()

        Try
            Dim str1 = EasyHttp.Send(Url, "", EasyHttp.HTTPMethod.GET, "", Nothing, "")

            If str1 = "" Then
                vInfo.errInfo = Func.ErrorMsg
                Return vInfo
            End If

            If str1.StartsWith("Exception") Then
                vInfo.errInfo = str1
                Return vInfo
            End If

            Dim vTitle As String = Tools.getTitle(str1)

            ' The title gets a time-based suffix from Tools.GetAutoNameFromTime.
            If vTitle <> "" Then vInfo.Title = vTitle & "_" & Tools.GetAutoNameFromTime(False)

            Dim videoUrl As String = ""

            Dim paramsJson As String = Tools.UrlDecode(Tools.regGet(str1, "\[\[""params"".*?\]").Replace("\u0025", "%"))

            If paramsJson <> "" Then

                If GarvoVia.ShowImage Then
                    ' Thumbnail errors are swallowed so that the video link can still be returned.
                    Try
                        Dim ImageUrl As String = Tools.getUrl(Tools.regGet(paramsJson, """thumbnail_src"":""http.*?""").Replace("\", ""))

                        If ImageUrl <> "" Then
                            vInfo.urlImage = ImageUrl
                            vInfo.Image = Tools.GetImage(ImageUrl)
                        End If
                    Catch _e As Exception
                    End Try
                End If

                ' Each match keeps its JSON quotes and escaped slashes, for example
                ' "hd_src":"http:\/\/...", so each one is cleaned before use.
                Dim arrList As ArrayList = Tools.regGetAll(paramsJson, """(sd_src|hd_src)"":""http.*?""")
                If arrList IsNot Nothing AndAlso arrList.Count > 0 Then
                    For Each match As String In arrList
                        match = match.Replace("""", "").Replace("\", "").Trim
                        Dim key = match.Substring(0, match.IndexOf(":"))

                        videoUrl = Tools.getUrl(match)
                        ' Stopping at hd_src makes HD win. Otherwise the last sd_src match is
                        ' kept.
                        If key = "hd_src" Then
                            Exit For
                        End If
                    Next
                End If
            End If

            ' videoUrl is still empty when there is no params block or no sd_src or hd_src entry,
            ' and that case returns Func.ErrorMsg.
            If videoUrl <> "" Then
                vInfo.urlVideo = Tools.UrlDecode(videoUrl)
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

End Class
