Imports System.Web

''' <summary>
''' http://www.teachertube.com/viewVideo.php?title=Toothpaste&video_id=195254
''' </summary>
Module TeacherTube
    Public Function GetInfo(ByVal url As String) As VideoInfo
        Dim ResultInfo As New VideoInfo
        Dim urlDown, urlImg, videoID, Title As String
        Try
            videoID = "" : Title = ""

            For Each item As String In (url.Split(New Char() {"?"c, "&"c}))

                If item.StartsWith("title=") Then
                    Title = Tools.RemoveInvalidChars(item.Substring(item.IndexOf("=") + 1))
                End If

                If item.Contains("=") Then
                    ' Any purely numeric part of any key=value item becomes the ID, and the last
                    ' one seen wins, e.g. video_id=195254 gives 195254.
                    For Each part As String In (item.Split("="c))
                        If IsNumeric(part) Then
                            videoID = part
                        End If
                    Next
                End If

                ' The scan stops once both are set, so a later numeric value cannot replace the
                ' ID.
                If (Title <> "" And videoID <> "") Then
                    Exit For
                End If

            Next

            If videoID = "" Then
                ResultInfo.errInfo = "Video ID Error"
                Return ResultInfo
            End If


            ' Both addresses are built from the ID alone, with no page request, so urlDown is
            ' never empty here.
            urlDown = "http://teachertube.com/videoDownload.php?video_id=" + videoID
            urlImg = "http://teachertube.com/files/videos/thumbnails/" + videoID + "S.jpg"

            If Func.from = FromType.Download Then
                If ShowImage Then
                    If urlImg <> "" Then
                        ResultInfo.urlImage = urlImg
                        ResultInfo.Image = Tools.GetImage(urlImg)
                    End If
                End If

                If Title <> "" Then
                    ResultInfo.Title = Title
                End If
            End If


            If urlDown <> "" Then
                ResultInfo.urlVideo = urlDown
                Return ResultInfo
            Else
                ResultInfo.errInfo = Func.ErrorMsg
                Return ResultInfo
            End If

        Catch ex As Exception
            ResultInfo.errInfo = "Excepion:" + ex.Message
            Return ResultInfo
        End Try
    End Function
End Module
