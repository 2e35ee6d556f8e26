''' <summary>
''' Runs ffmpeg with only an input file so that it prints the file's description on standard error,
''' then parses those lines into a MetaData object. GetMediaInfo puts a fresh MetaData in a shared
''' field and reads stderr asynchronously. OutputDataHandler fills that field as lines arrive, and
''' uses calc_duration for the hh:mm:ss duration.
''' </summary>
Public Class MediaInfo

    Dim _ffmpeg_file As String = ""
    Dim _media_file As String = ""
    Dim _media_info As MetaData = Nothing
    Public Sub New(ByVal MediaFilePath As String)
        ' ffmpeg is expected beside the application's executable, under the name from
        ' Func.FFMpegName.
        _ffmpeg_file = System.Windows.Forms.Application.StartupPath & "\" & Func.FFMpegName
        _media_file = MediaFilePath
    End Sub
    Public Function GetMediaInfo() As MetaData
        _media_info = New MetaData()
        Dim p As New Process()

        With p
            .StartInfo.FileName = _ffmpeg_file
            .StartInfo.UseShellExecute = False
            .StartInfo.RedirectStandardError = True
            .StartInfo.RedirectStandardOutput = True
            .StartInfo.CreateNoWindow = True
            .StartInfo.Arguments = " -i """ & _media_file & """"
        End With

        AddHandler p.ErrorDataReceived, AddressOf OutputDataHandler
        p.Start()
        Try
            ' If raising the priority fails, for example because the process has already exited,
            ' the failure is ignored.
            p.PriorityClass = ProcessPriorityClass.High
        Catch ex As InvalidOperationException
        Catch ex As System.ComponentModel.Win32Exception
        End Try
        p.BeginErrorReadLine()
        ' The parameterless WaitForExit also waits for the asynchronous stderr reads to finish, so
        ' every line is parsed before the result is returned.
        p.WaitForExit()
        p.Close()
        p.Dispose()
        Return _media_info
    End Function


    Private Sub OutputDataHandler(ByVal sendingProcess As Object, ByVal outLine As DataReceivedEventArgs)
        Try
            If String.IsNullOrEmpty(outLine.Data) = False Then
                Dim media_Info As String = outLine.Data.ToString.Trim

                If media_Info.StartsWith("Input") And media_Info.Contains("#") Then
                    ' For "Input #0, avi, from 'a.avi':" this keeps the text between the first and
                    ' last comma, giving "avi". Formats with several names keep their inner
                    ' commas.
                    media_Info = media_Info.Substring(media_Info.IndexOf(",") + 1).Trim
                    media_Info = media_Info.Substring(0, media_Info.LastIndexOf(",")).Trim
                    _media_info.MediaType = media_Info
                End If
                If media_Info.StartsWith("Duration") Then
                    ' The second argument is a length equal to the comma's position, so for
                    ' "Duration: 00:01:23.45, start: 0.0" the slice runs past the comma. Cutting
                    ' at the first '.' below still leaves "00:01:23", which becomes 83 seconds.
                    media_Info = media_Info.Substring(media_Info.IndexOf(":") + 1, media_Info.IndexOf(",")).Trim

                    If media_Info.Contains(".") Then
                        media_Info = media_Info.Substring(0, media_Info.IndexOf("."))
                    End If
                    _media_info.Duration = calc_duration(media_Info)

                End If
                If media_Info.StartsWith("Stream #") And media_Info.Contains("Video") Then
                    _media_info.IsAduio = False
                    Dim tempinfo As String() = media_Info.Split(","c)
                    Dim apectinfo As String = ""
                    For Each item In tempinfo
                        item = item.Trim
                        ' For "1920x1080 [SAR 1:1 DAR 16:9]" the part before the space splits on
                        ' 'x' into two numbers, giving Width 1920 and Height 1080. A later
                        ' matching item overwrites earlier ones.
                        If item.Contains("x") Then
                            If item.Contains(" ") Then
                                item = item.Substring(0, item.IndexOf(" ")).Trim
                            End If
                            If item.Contains("x") Then
                                Dim values As String() = item.Split("x"c)
                                If IsNumeric(values(0)) And IsNumeric(values(1)) Then
                                    apectinfo = item
                                    _media_info.Width = values(0)
                                    _media_info.Height = values(1)
                                End If
                            End If
                        End If
                    Next
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs three colon-separated whole numbers. With fewer parts this throws, and the handler's
    ''' catch then drops that line.
    ''' </summary>
    Private Function calc_duration(ByVal duration As String) As Integer
        Dim values As String() = duration.Split(":"c)
        Dim hh As Integer = values(0)
        Dim mm As Integer = values(1)
        Dim ss As Integer = values(2)

        Return hh * 3600 + mm * 60 + ss
    End Function
End Class
