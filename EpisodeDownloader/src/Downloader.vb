' Downloads one item into the configured folder and reports to a ctl_download_item control, either
' by streaming an HTTP response into a temp file or by running the external Func.RTMPDump program
' and parsing its console lines. StartDownload chooses the path from the DownloadType given to the
' constructor and blocks until that path ends. StopDownload sets the shared stopped flag, which
' the HTTP copy loop checks between chunks and the output handler checks per line, and it kills
' the child process for the LiveTV and RTMP types. Status changes and log lines reach the control
' through ShowStatus and Debug, and ShowStatus also hands url to Func.RP on error or completion.
Imports System.Net, System.IO, GarvoVia, System.Text, System.Web

Public Class Downloader
    ''' <summary>
    ''' StartDownload branches on this value; Record also changes how the extension and FullName are
    ''' chosen, and StopDownload uses it to pick which process to kill.
    ''' </summary>
    Private download_type As DownloadType = DownloadType.URL
    ''' <summary>
    ''' The RTMP and LiveTV paths overwrite this with the whole rtmpdump argument string before
    ''' their first ShowStatus, so later log lines and Func.RP calls carry those arguments.
    ''' </summary>
    Private url As String = ""
    ''' <summary>
    ''' The address that is actually requested over HTTP, taken from AV.urlVideo rather than from
    ''' url.
    ''' </summary>
    Private real_url As String = ""
    Private outputFullName As String = ""

    Private li As ctl_download_item = Nothing
    Private title As String = ""
    Private stopped As Boolean = False
    Private tvInfo As Zenvitor.LiveTVInfo = Nothing
    Private tvDownloadProcess As Process = Nothing
    ''' <summary>
    ''' Refreshed on each StartDownload so that a changed Config.DownloadPath applies to the next
    ''' start; file names are appended to it directly with &amp;.
    ''' </summary>
    Private dirOutput As String = Tools.CheckFolderPath(Config.DownloadPath)
    Private rtmpDownloadProcess As Process = Nothing

    ''' <summary>
    ''' All four arrays are compared by substring against trimmed, lowercased output lines, so
    ''' entries must be lowercase; the handler checks the error list before the complete list.
    ''' </summary>
    Private download_rtmp_stream_error_chars As String() = {"netstream.play.streamnotfound", "error: rtmp_readpacket, failed to read rtmp packet body", "error: rtmp server requested close", "error: problem accessing the dns"}
    Private download_rtmp_stream_conn_chars As String() = {"connecting ...", "info: connected"}
    Private download_rtmp_stream_download_chars As String() = {"starting live stream", "starting download at"}
    ''' <summary>
    ''' Because "complete" is matched as a substring, any output line containing that word marks the
    ''' item Complete.
    ''' </summary>
    Private download_rtmp_stream_complete_chars As String() = {"download complete", "complete"}

    ''' <summary>
    ''' Only stores the inputs; no network or process work starts until StartDownload.
    ''' </summary>
    Sub New(download_from As DownloadType, download_item As ctl_download_item, video_url As String, video_title As String)
        li = download_item
        url = video_url
        title = video_title
        download_type = download_from
    End Sub


    ''' <summary>
    ''' DownloadType values other than the five listed fall through without any status change.
    ''' </summary>
    Public Sub StartDownload()
        stopped = False
        dirOutput = Tools.CheckFolderPath(Config.DownloadPath)

        Select Case download_type
            Case DownloadType.URL, DownloadType.Episode, DownloadType.Record
                DownloadFromURL()
            Case DownloadType.RTMP
                DownloadFromRTMP()

            Case DownloadType.LiveTV
                DownloadFromLiveTV()
        End Select
    End Sub


    ''' <summary>
    ''' Resolves the real address via Func.AV.GetInfo, opens or resumes the temp file, sends a
    ''' request with a Range header when resuming, logs the headers, picks the final name, copies
    ''' the body in chunks and finally renames TempName to FullName.
    ''' </summary>
    Private Sub DownloadFromURL()
        stopped = False
        ' This is a process-wide setting, so it affects every HttpWebRequest in the application,
        ' not just this one.
        ServicePointManager.DefaultConnectionLimit = 100
        ShowStatus(DownloadStatus.Requesting)

        Dim fstr As Stream, rps As HttpWebResponse
        Dim req As HttpWebRequest = Nothing, reslen As Long
        rps = Nothing : fstr = Nothing
        GarvoVia.GarvoVia.ShowImage = True
        Dim AV As VideoInfo = Nothing

        Select Case download_type
            Case DownloadType.Record, DownloadType.URL, DownloadType.Episode
                ' ShowImage is set to True only when the control has no image yet, and this
                ' happens just before GetInfo is called.
                If li.Image Is Nothing Then
                    GarvoVia.GarvoVia.ShowImage = True
                Else
                    GarvoVia.GarvoVia.ShowImage = False
                End If

                ' A Nothing result ends the download as Error before any file is touched.
                AV = Func.AV.GetInfo(url)
                If AV Is Nothing Then
                    Debug("Error: found nothing")
                    ShowStatus(DownloadStatus.Error)
                    Return
                End If

                If li.Image Is Nothing Then li.Image = AV.Image
                If Not AV.urlImage = "" Then
                    li.ImageUrl = AV.urlImage
                End If
                li.URL = AV.urlSource

                real_url = AV.urlVideo
                ' CheckVideoType's result indexes AllSupportedWebsites; the HD mark is shown when
                ' that entry contains "youtu" and either the 1080p or the 720p URL is non-empty.
                If Func.AV.AllSupportedWebsites(Func.AV.CheckVideoType(url)).Contains("youtu") Then
                    If Not AV.YouTubeVideoUrls.itag37_HD_1080P = "" Or Not AV.YouTubeVideoUrls.itag22_HD_720P = "" Then
                        li.ShowHDPicture = True
                    Else
                        li.ShowHDPicture = False
                    End If
                End If

                If Func.AV.AllSupportedWebsites(Func.AV.CheckVideoType(url)).Contains("vimeo") Then
                    If Not AV.VimeoVideoUrls.urlHD = "" Then
                        li.ShowHDPicture = True
                    Else
                        li.ShowHDPicture = False
                    End If
                End If

                If Not AV.Title = "" Then
                    title = AV.Title
                    li.Title = title
                End If

                If Not AV.getLogs = "" Then Debug(AV.getLogs)

                ' The logs are written first, so the details are still recorded when errInfo
                ' aborts the download.
                If Not AV.errInfo = "" Then
                    Debug("Error:" & AV.errInfo)
                    ShowStatus(DownloadStatus.Error)
                    Return
                End If

        End Select

        li.RealURL = real_url
        Debug("Redirect to: " & real_url)
        Debug("HTTP request sent, awaiting response... ")
        reslen = 0

        Try
            ' Resuming happens only when li.Range was set by an Accept-Ranges header on an earlier
            ' run. With 1,000,000 bytes already in the temp file, OpenWrite starts at position 0,
            ' the seek moves it to 1,000,000 (the end) and the request later asks for
            ' bytes=1000000-.
            If li.Range Then
                Me.outputFullName = li.FullName
                If File.Exists(li.TempName) Then
                    fstr = File.OpenWrite(li.TempName)
                    reslen = fstr.Length
                    fstr.Seek(reslen, SeekOrigin.Current)
                Else
                    fstr = New FileStream(li.TempName, FileMode.Create, FileAccess.Write)
                    reslen = 0
                End If
            End If
        Catch ioe As IO.IOException
            Debug(ioe.Message)
            ShowStatus(DownloadStatus.Error)
            Return
        End Try

        Try
            req = DirectCast(WebRequest.Create(real_url), HttpWebRequest)
            With req
                ' Setting Proxy to Nothing makes the request bypass the system proxy.
                .Proxy = Nothing
                If reslen > 0 Then
                    .AddRange(reslen)
                End If
                Dim streferer = li.Referer
                If Not streferer = "" Then
                    .Referer = streferer
                    Debug("Referer: " & streferer)
                End If

                Dim stuseragent = li.UserAgent
                If Not stuseragent = "" Then
                    .UserAgent = stuseragent
                    Debug("User-Agent: " & stuseragent)
                Else
                    ' Falls back to the library's shared user agent when the control gives none.
                    .UserAgent = GarvoVia.GarvoVia.UserAgent
                End If

                Dim C_cookie As String = li.Cookie
                If Not C_cookie = "" Then
                    .Headers.Item("Cookie") = C_cookie
                    ' Only a placeholder is logged, so the cookie value never reaches DownloadLog.
                    Debug("Cookie: <hidden>")
                End If

            End With
        Catch ex As Exception
            Debug(ex.Message)
            ShowStatus(DownloadStatus.Error)
            Return
        End Try

        ' A stop that arrives during setup ends here as Paused, before any network traffic; the
        ' temp file is closed but kept.
        If stopped Then
            ShowStatus(DownloadStatus.Paused)
            req.Abort()
            If fstr IsNot Nothing Then fstr.Close()
            Exit Sub
        End If

        Try
            ' HTTP error statuses make GetResponse throw a WebException, and that exception is
            ' handled by the outer Catch, which sets Error.
            rps = DirectCast(req.GetResponse, HttpWebResponse)
            ''' get title
            If rps Is Nothing Then
                Debug("Get response faild")
                ShowStatus(DownloadStatus.Error)
                Exit Sub
            End If

            Dim hs As WebHeaderCollection = rps.Headers
            Dim hse As IEnumerator = hs.GetEnumerator
            Debug("    HTTP/" & rps.ProtocolVersion.ToString & "  " & rps.StatusCode & "  " & rps.StatusDescription)

            Dim i As Int16 = 0, extension As String = ""

            ' The index i advances in step with the enumerator so that GetKey(i) names the current
            ' header; only the first value of each header is used and logged.
            While hse.MoveNext
                Dim hname As String = hs.GetKey(i)
                Dim hvalues As String() = hs.GetValues(hname)

                ' An Accept-Ranges header makes the next StartDownload resume from the temp file
                ' instead of starting over.
                If hname.Contains("Accept-Ranges") Then li.Range = True

                Try
                    If hname.Contains("Content-Type") Then
                        Dim str_type = hvalues(0)
                        Dim strr As String = str_type.ToLower.Replace("Content-Type:", "").Trim()
                        ' GetExtname receives the lowercased MIME type together with real_url, and
                        ' the extension stays "" when nothing is found.
                        extension = GarvoVia.GarvoVia.GetExtname(strr, real_url)
                        If Not extension = "" Then
                            Debug("    Extension-Name: " & extension)
                        End If
                    End If
                Catch exx As Exception
                    Debug(exx.Message)
                End Try

                Debug("    " & hname & ": " & hvalues(0))
                i += 1

            End While

            ' Record always rebuilds FullName: from Content-Type, else from the text after the
            ' last dot in the URL path (/live/show.mp4 gives "mp4"), else "flv". The other types
            ' keep any FullName they already have.
            If download_type = DownloadType.Record Then
                Dim url_u As New System.Uri(url), url_path As String = url_u.AbsolutePath
                If extension = "" Then
                    If url_path.Contains(".") Then extension = url_path.Substring(url_path.LastIndexOf(".") + 1)
                End If

                If extension = "" Then extension = "flv"
                li.FullName = dirOutput & ToFileName(title & "." & extension)
            Else
                If li.FullName = "" Then
                    ' If the headers give no extension, the one reported by GetInfo is used
                    ' instead.
                    If extension = "" Then extension = AV.ExtName
                    li.FullName = dirOutput & ToFileName(title & "." & extension)
                End If
            End If
            ''' get title

            If fstr Is Nothing Then
                Try
                    ' Reached when no resume took place, so the file is created empty and counting
                    ' starts from zero.
                    fstr = New FileStream(li.TempName, FileMode.Create, FileAccess.Write)
                    reslen = 0
                Catch exy As Exception
                    ShowStatus(DownloadStatus.Error)
                    rps.Close()
                    If fstr IsNot Nothing Then fstr.Close()
                    Debug(exy.Message)
                    Exit Sub
                End Try
            End If

            ' The total is the remaining length plus the bytes already on disk: 1,000,000 resumed
            ' plus a ContentLength of 4,000,000 gives 5,000,000. An unknown length of -1 with
            ' nothing on disk gives -1 and ends as Error.
            Dim contentlen As Long = rps.ContentLength + reslen

            If contentlen <= 0 Then
                ShowStatus(DownloadStatus.Error)
                Debug("Error: video length is invalid.")
                fstr.Close()
                rps.Close()
                Exit Sub
            End If

            ' The starting offset and the total are set on the control before any progress is
            ' reported.
            li.InitDownloadByte = reslen
            li.TotalBytes = contentlen
            Dim reader As Stream = rps.GetResponseStream

            If stopped Then
                ShowStatus(DownloadStatus.Paused)
                reader.Close()
                fstr.Close()
                Exit Sub
            End If
            ShowStatus(DownloadStatus.Downloading)

            Dim result As Long = reslen

            li.DownloadBytes = result
            ' In VB the array bound is the upper index, so this buffer holds 4097 bytes, and each
            ' Read asks for up to that many.
            Dim outbyte(4096) As Byte, reads As Long
            reads = reader.Read(outbyte, 0, outbyte.Length)

            While reads > 0

                ' Stopping between chunks keeps the bytes written so far in TempName, so a later
                ' start can resume them when li.Range is set.
                If stopped Then
                    ShowStatus(DownloadStatus.Paused)
                    reader.Close()
                    fstr.Close()
                    Exit Sub
                End If

                result = reads + result
                If contentlen >= 0 Then
                    li.DownloadBytes = result
                End If

                ' Lets pending window messages, such as a stop click, run between chunks when this
                ' loop runs on the UI thread. On a download thread it would take the window
                ' messages of the UI thread.
                If Not li.InvokeRequired Then Application.DoEvents()

                Try
                    ' The write and the next read share one Try, so a failure in either closes
                    ' both streams and ends as Error.
                    fstr.Write(outbyte, 0, CInt(reads))
                    reads = reader.Read(outbyte, 0, outbyte.Length)
                Catch ex As Exception
                    Debug("Error:" & ex.Message)
                    ShowStatus(DownloadStatus.Error)
                    reader.Close()
                    fstr.Close()
                    Exit Sub
                End Try

            End While

            ' Complete is reported before the rename; a failed Move is only logged, and the data
            ' then stays under TempName.
            ShowStatus(DownloadStatus.Complete)
            li.ShowSizeAndSpeed()

            reader.Close() : fstr.Close()

            Try
                File.Move(li.TempName, li.FullName)
            Catch ex As Exception
                Debug("Error:" & ex.Message)
            End Try

        Catch ex As WebException
            ' Only WebException is handled here, which covers failures in GetResponse and in
            ' opening the response stream.
            ShowStatus(DownloadStatus.Error)
            If fstr IsNot Nothing Then fstr.Close()
            Debug(ex.Message)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Replaces every character that Path.GetInvalidFileNameChars lists with "_", so on Windows
    ''' "A/B: C" becomes "A_B_ C" and a title cannot create subfolders.
    ''' </summary>
    Private Shared Function ToFileName(name As String) As String
        For Each c As Char In Path.GetInvalidFileNameChars()
            name = name.Replace(c, "_"c)
        Next
        Return name
    End Function

    Private Sub DownloadFromLiveTV()
        li.FullName = dirOutput & ToFileName(title & ".flv")
        Dim args As String
        Dim processName As String = Application.StartupPath & "\" & Func.RTMPDump
        ' url goes in unquoted ahead of the quoted output path, so it can carry several rtmpdump
        ' arguments of its own.
        args = String.Format("{0} ""{1}""", url, li.FullName)
        url = args
        ShowStatus(DownloadStatus.Requesting)

        Me.tvDownloadProcess = New Process
        With Me.tvDownloadProcess.StartInfo
            .FileName = processName
            .UseShellExecute = False
            .RedirectStandardOutput = True
            .RedirectStandardError = True
            .CreateNoWindow = True
            .Arguments = args
            .WorkingDirectory = Application.StartupPath
        End With

        With Me.tvDownloadProcess
            AddHandler .OutputDataReceived, AddressOf Me.DownloadRTMPOutputDataHandler
            AddHandler .ErrorDataReceived, AddressOf Me.DownloadRTMPOutputDataHandler
            .Start()
            .BeginOutputReadLine()
            .BeginErrorReadLine()
            ' Blocks this thread while the handler receives output lines as they arrive; the
            ' no-argument WaitForExit also waits for the redirected streams to finish.
            .WaitForExit()

            ' The exit code decides the status only when the user did not stop the download,
            ' because StopDownload has already shown Paused. Code 0 gives Complete, and any other
            ' code gives Error, even after the handler has set a status.
            If Not Me.stopped Then
                If .HasExited Then
                    If .ExitCode = 0 Then
                        ShowStatus(DownloadStatus.Complete)
                    Else
                        ShowStatus(DownloadStatus.Error)
                    End If
                End If
            End If
            Debug("ExitCode=> " & .ExitCode)
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Unlike LiveTV, the exit code here is only logged, so the final Complete or Error comes from
    ''' the handler matching output lines.
    ''' </summary>
    Private Sub DownloadFromRTMP()
        li.FullName = dirOutput & ToFileName(title & ".flv")
        Dim args As String
        Dim processName As String = Application.StartupPath & "\" & Func.RTMPDump
        args = String.Format("{0} ""{1}""", url, li.FullName)
        url = args
        ShowStatus(DownloadStatus.Requesting)

        Me.rtmpDownloadProcess = New Process
        With Me.rtmpDownloadProcess.StartInfo
            .FileName = processName
            .UseShellExecute = False
            .RedirectStandardOutput = True
            .RedirectStandardError = True
            .CreateNoWindow = True
            .Arguments = args
            .WorkingDirectory = Application.StartupPath
        End With

        With Me.rtmpDownloadProcess
            AddHandler .OutputDataReceived, AddressOf Me.DownloadRTMPOutputDataHandler
            AddHandler .ErrorDataReceived, AddressOf Me.DownloadRTMPOutputDataHandler
            .Start()
            .BeginOutputReadLine()
            .BeginErrorReadLine()
            .WaitForExit()

            Debug("ExitCode=> " & .ExitCode)
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' The regex results are nested: if GetRegExp returns the first match, a line like "1234.567 kb
    ''' / 12.34 sec (45.6%)" gives the size "1234.567", the duration "12" and the percent "45".
    ''' </summary>
    Private Sub DownloadRTMPOutputDataHandler(sendingProcess As Object, outLine As DataReceivedEventArgs)
        ' Lines arriving after StopDownload are ignored, so a killed process cannot overwrite
        ' Paused with Error.
        If stopped Then Exit Sub
        If Not String.IsNullOrEmpty(outLine.Data) Then
            Dim strLeft As String = outLine.Data.ToString.Trim.ToLower
            If Not strLeft = "" Then
                ' Every non-blank line is passed to the control, whether or not it contains
                ' progress.
                li.RTMPOutputReceived = strLeft

                Dim kbSize As String = Tools.GetRegExp(Tools.GetRegExp(strLeft, "[\d\.\s]+kb"), "[\d\.]+")
                Dim durationSize As String = Tools.GetRegExp(Tools.GetRegExp(strLeft, "[\d\.\s]+sec"), "\d+")
                Dim percentValue As String = Tools.GetRegExp(Tools.GetRegExp(strLeft, "\([\d\.]+%\)"), "\d+")
                If Not percentValue = "" Then
                    If IsNumeric(percentValue) Then
                        li.RTMPDownloadPercent = CInt(percentValue)
                    End If
                End If

                ' A line is treated as progress only when it has both a size and a duration; the
                ' first such line switches the status to Downloading, and every other line is
                ' logged instead.
                If Not kbSize = "" And Not durationSize = "" Then
                    If Not li.Status = DownloadStatus.Downloading Then
                        ShowStatus(DownloadStatus.Downloading)
                    End If

                    If IsNumeric(kbSize) Then
                        ' Invariant culture makes "." parse as the decimal point in any locale;
                        ' the kB value is multiplied by 1000, so 1234.567 becomes 1234567.
                        kbSize = Double.Parse(kbSize, System.Globalization.CultureInfo.InvariantCulture) * 1000
                        li.RTMPDownloadSize = kbSize
                    End If

                    If IsNumeric(durationSize) Then
                        li.RTMPDownloadDuration = durationSize
                    End If
                Else
                    Debug(strLeft)
                End If

                ' Only the RTMP type collects "info:" lines, with all spaces removed, into
                ' RTMPmetadataInfo.
                If download_type = DownloadType.RTMP Then
                    If strLeft.StartsWith("info:") Then
                        li.RTMPmetadataInfo.Append(strLeft.Replace(" ", ""))
                    End If
                End If

                ' The first matching string sets the status and ends the handling of this line, so
                ' a line containing both an error string and "complete" becomes Error.
                For Each strErr In download_rtmp_stream_error_chars
                    If strLeft.Contains(strErr) Then
                        ShowStatus(DownloadStatus.Error)
                        Exit Sub
                    End If
                Next

                For Each strErr In download_rtmp_stream_complete_chars
                    If strLeft.Contains(strErr) Then
                        ShowStatus(DownloadStatus.Complete)
                        Exit Sub
                    End If
                Next

            End If
        End If

    End Sub

    ''' <summary>
    ''' The flag is set first so that the copy loop and the handler stop reacting, and only the two
    ''' process types are killed here; errors from Kill are ignored, and Paused is always shown
    ''' afterwards. For HTTP types the loop also shows Paused at its next chunk.
    ''' </summary>
    Public Sub StopDownload()
        Me.stopped = True
        Try
            Select Case download_type
                Case DownloadType.LiveTV
                    If Not Me.tvDownloadProcess Is Nothing Then
                        If Not Me.tvDownloadProcess.HasExited Then
                            Me.tvDownloadProcess.Kill()
                        End If
                    End If

                Case DownloadType.RTMP
                    If Not Me.rtmpDownloadProcess Is Nothing Then
                        If Not Me.rtmpDownloadProcess.HasExited Then
                            Me.rtmpDownloadProcess.Kill()
                        End If
                    End If
            End Select

        Catch ex As Exception

        End Try
        ShowStatus(DownloadStatus.Paused)
    End Sub

    Private Sub Debug(content As String)
        ' The timestamp uses Now.ToString, so its format follows the current culture.
        Dim dt_now As String = Now.ToString
        li.DownloadLog.Append(dt_now & ": " & content & ControlChars.NewLine)
    End Sub

    ''' <summary>
    ''' The status is set before the side effects, which passes url to DownloadErrorUrl_Add on Error
    ''' or to DownloadSuccessUrl_Add on Complete; for the RTMP types, url holds the argument string
    ''' by then.
    ''' </summary>
    Private Sub ShowStatus(s As DownloadStatus)
        With li
            .Status = s
            Select Case s
                Case DownloadStatus.Error
                    Func.RP.DownloadErrorUrl_Add(url)
                Case DownloadStatus.Requesting : Debug("Connecting to " & url)
                Case DownloadStatus.Downloading : Debug("Downloading")
                Case DownloadStatus.Paused : Debug("Abort download")
                Case DownloadStatus.Complete
                    Debug("Complete")
                    Func.RP.DownloadSuccessUrl_Add(url)

            End Select
        End With
    End Sub

End Class
