' Downloads one video over HTTP into "<name>.temp" beside its final path, then renames it when the
' stream ends. StartDownload resolves the real media address (a stored URL, a direct Record link,
' or a GarvoVia lookup). It then opens or resumes the temp file and streams the response into it.
' A timer callback meanwhile computes speed and percent from counters that the read loop updates.
' Status, size, speed, percent and file name are mirrored onto the ItemDownload in DownloadItem,
' so DownloadItem, Link and FromSearchOrDownload must be set before StartDownload. StopDownload is
' polled between steps to pause.
Imports System.IO
Imports System.Threading
Imports System.Collections.Generic
Imports System.Net
Imports System.Net.Sockets
Imports GarvoVia
Public Class VideoDownload
#Region "Private varibles"
    Private dTitle As String
    Private dLink As String
    Private dImage As Image
    Private dImageUrl As String
    Private dTotalSize As String
    Private dTotalDownloadSize As Long
    Private dSpeed As String
    Private dPercent As Long
    Private dOutputFullName As String
    Private dStatus As DownloadStatus
    Private sStatus As SearchStatus
    ''' <summary>
    ''' Polled by StartDownload before the request, after the response and on every buffer; setting
    ''' it True makes the download close its streams and report Pause.
    ''' </summary>
    Private dStopDownload As Boolean = False
    Private dVideoType As SupportVideoType = SupportVideoType.YouTube
    Private dDownloadItem As ItemDownload
    Private dLogs As String = ""

    Private dFromType As FromType = FromType.Download
    Private dProgressBar_Max As Long
    ''' <summary>
    ''' Bytes already in the temp file when a resumed download starts; it is sent as the range start
    ''' and added to the totals.
    ''' </summary>
    Private StartPos As Long = 0
    ''' <summary>
    ''' Set at the start of StartDownload, so measured speed includes the time spent on lookup and
    ''' request.
    ''' </summary>
    Private _downloadCreateTime As DateTime
    Private timer As Threading.Timer
    Private timerDelegate As New Threading.TimerCallback(AddressOf TimerCallback_Speed)
    ''' <summary>
    ''' These two counters cover only the current session and feed the speed figure.
    ''' </summary>
    Private _totalBytes As Double = 0
    Private _downloadBytes As Double = 0
    ''' <summary>
    ''' These two counters include StartPos and feed the percent figure, so a resumed file shows its
    ''' true overall progress.
    ''' </summary>
    Private TotalBytes As Double = 0
    Private TotalDownloadedByte As Double = 0

#End Region

#Region "Public properties"
    Public Property FromSearchOrDownload As FromType
        Get
            Return dFromType
        End Get
        Set(ByVal value As FromType)
            Try
                dFromType = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property Title As String
        Get
            Return dTitle
        End Get
        Set(ByVal value As String)
            Try
                dTitle = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property Link As String
        Get
            Return dLink
        End Get
        Set(ByVal value As String)
            Try
                dLink = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property Image As Image
        Get
            Return dImage
        End Get
        Set(ByVal value As Image)
            Try
                dImage = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property ImageUrl As String
        Get
            Return dImageUrl
        End Get
        Set(ByVal value As String)
            Try
                dImageUrl = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property TotalSize As String
        Get
            Return dTotalSize
        End Get
        Set(ByVal value As String)
            Try
                dTotalSize = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property TotalDownloadSize As Long
        Get
            Return dTotalDownloadSize
        End Get
        Set(ByVal value As Long)
            Try
                dTotalDownloadSize = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property Speed As String
        Get
            Return dSpeed
        End Get
        Set(ByVal value As String)
            Try
                dSpeed = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property Percent As Long
        Get
            Return dPercent
        End Get
        Set(ByVal value As Long)
            Try
                dPercent = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property OutputFullName As String
        Get
            Return dOutputFullName
        End Get
        Set(ByVal value As String)
            Try
                dOutputFullName = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property Status As DownloadStatus
        Get
            Return dStatus
        End Get
        Set(ByVal value As DownloadStatus)
            Try
                dStatus = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property StopDownload As Boolean
        Get
            Return dStopDownload
        End Get
        Set(ByVal value As Boolean)
            Try
                dStopDownload = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property VideoType As SupportVideoType
        Get
            Return dVideoType
        End Get
        Set(ByVal value As SupportVideoType)
            Try
                dVideoType = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' StartDownload reads and writes this object throughout, so it has to be assigned first.
    ''' </summary>
    Public Property DownloadItem As ItemDownload
        Get
            Return dDownloadItem
        End Get
        Set(ByVal value As ItemDownload)
            Try
                dDownloadItem = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Grows by one timestamped line per ShowLog call and is never trimmed here.
    ''' </summary>
    Public Property Logs As String
        Get
            Return dLogs
        End Get
        Set(ByVal value As String)
            Try
                dLogs = value
            Catch ex As Exception
            End Try
        End Set
    End Property
#End Region

#Region "Public functions"
    ''' <summary>
    ''' Runs the whole download synchronously on the calling thread. Every failure ends in
    ''' ErrorDownload plus a log line rather than an exception to the caller.
    ''' </summary>
    Public Sub StartDownload()
        Try
            ShowStatus(DownloadStatus.Requesting)

            _downloadCreateTime = Now

            ' Clears any earlier pause request so a restarted download is not stopped at once.
            StopDownload = False
            'extend maximum allowed internet connection at same time to a value
            ServicePointManager.DefaultConnectionLimit = 100

            Dim outputPath As String = CheckFolderPath(Config.DownloadPath)
            Dim realUrl As String = ""
            Dim av As New GarvoVia.GarvoVia
            Dim info As New VideoInfo
            ' Record items already carry the media address in Link, so no lookup is done.
            If dFromType = FromType.Record Then
                realUrl = dLink
                dTitle = DownloadItem.dTitle.Trim
            Else
                dVideoType = GarvoVia.GarvoVia.CheckVideoType(dLink)
                av.ShowImage = True
                realUrl = DownloadItem.RealURL
                dTitle = DownloadItem.dTitle.Trim
                ' A lookup is needed only when no usable address was cached: empty, the literal
                ' "Error", or text starting with "Exception".
                If realUrl = "" Or realUrl = "Error" Or realUrl.StartsWith("Exception") Then
                    Try
                        If dVideoType = SupportVideoType.YouTube Then
                            info = av.GetInfo(dLink, FromType.Download)
                            ' For YouTube, the configured quality picks the itag 18 MP4 stream for
                            ' HD and the 240p FLV stream otherwise, and the extension is set to
                            ' match.
                            If Config.DownloadYouTubeVideoQuality = YouTubeVideoQuality.HD Then
                                realUrl = info.YouTubeVideoUrls.itag18_MP4
                                info.ExtName = "mp4"
                            Else
                                realUrl = info.YouTubeVideoUrls.itag5_FLV_240P
                                info.ExtName = "flv"
                            End If
                        Else
                            info = av.GetInfo(dLink, dFromType)
                            realUrl = info.urlVideo
                        End If
                        If StopDownload = True Then
                            ShowStatus(DownloadStatus.Pause)
                            Exit Sub
                        End If
                        ' Only Download items take the looked-up title and image; a blank
                        ' looked-up title keeps the existing one.
                        If dFromType = FromType.Download Then
                            With DownloadItem
                                If info.Title <> "" Then
                                    .dTitle = info.Title
                                    Title = info.Title
                                End If
                                .dImage = info.Image
                            End With
                        End If
                        ' A lookup that reports an error text stops here, before any file is
                        ' created.
                        If info.errInfo <> "" Then
                            ShowLog(info.errInfo)
                            ShowStatus(DownloadStatus.ErrorDownload)
                            Exit Sub
                        End If
                        ' Caching the resolved address lets the next attempt skip the lookup.
                        DownloadItem.RealURL = realUrl
                    Catch ex As Exception
                        ShowLog(ex.Message)
                        ShowLog("Get resource faild!Please check your input url.")
                        ShowStatus(DownloadStatus.ErrorDownload)
                        Exit Sub
                    End Try
                End If
                ShowLog("Redirect " & realUrl)
            End If

            ShowLog("HTTP request sent, awaiting response... ")
            ' For Record items the extension comes from the Content-Type, falling back to the URL
            ' path. For example "video/mp4" gives "mp4"; an unmapped type with path "/v/a.flv"
            ' gives "flv".
            If dFromType = FromType.Record Then
                Dim ext As String = "flv"
                Dim u As New Uri(realUrl)
                Dim ofile As String = u.AbsolutePath
                ext = GetExtname(DownloadItem.ContentType)
                If ext = "" Then ext = ofile.Substring(ofile.LastIndexOf(".") + 1)

                dOutputFullName = outputPath & ToFileName(dTitle & "." & ext)
            Else
                ' A stored RealURL skipped the lookup, so the extension is the earlier attempt's.
                If info.ExtName = "" Then info.ExtName = Path.GetExtension(DownloadItem.dFullName).TrimStart("."c)
                dOutputFullName = outputPath & ToFileName(dTitle & "." & info.ExtName)
            End If
            ' Storing the full name lets a later attempt recover the extension when the lookup is
            ' skipped.
            DownloadItem.dFullName = dOutputFullName
            Dim myfile As Stream
            Try
                ' Resume needs both the Range flag and an existing temp file; otherwise the temp
                ' file is recreated empty.
                If DownloadItem.Range Then
                    If File.Exists(dOutputFullName & ".temp") Then
                        myfile = File.OpenWrite(dOutputFullName & ".temp")
                        ' OpenWrite leaves the position at 0, so seeking Length bytes from Current
                        ' moves to the end and new bytes are appended.
                        StartPos = myfile.Length
                        myfile.Seek(StartPos, SeekOrigin.Current)
                    Else
                        myfile = New FileStream(dOutputFullName & ".temp", FileMode.Create, FileAccess.Write)
                        StartPos = 0
                    End If
                Else
                    myfile = New FileStream(dOutputFullName & ".temp", FileMode.Create, FileAccess.Write)
                    StartPos = 0
                End If
            Catch ex As IOException
                ShowLog(ex.Message)
                ShowStatus(DownloadStatus.ErrorDownload)
                Exit Sub
            End Try
            'send request
            Dim request As HttpWebRequest
            Try
                request = DirectCast(WebRequest.Create(realUrl), HttpWebRequest)
                ' No proxy is used for the request, regardless of system settings.
                request.Proxy = Nothing
                Dim Cookie As String = DownloadItem.Cookie
                If Cookie <> "" Then
                    request.Headers("Cookie") = Cookie
                    ShowLog("Cookie: " & Cookie)
                End If
                With request
                    .Accept = "*/*"
                    .UserAgent = GarvoVia.GarvoVia.UserAgent
                    ' Asks the server to start at the first byte not yet on disk.
                    If StartPos > 0 Then .AddRange(CInt(StartPos))
                End With
                If StopDownload = True Then
                    ShowStatus(DownloadStatus.Pause)
                    myfile.Close()
                    Exit Sub
                End If
            Catch ex As Exception
                ShowLog("Get resource faild!Please check your input url.")
                ShowLog(ex.Message)
                ShowStatus(DownloadStatus.ErrorDownload)
                myfile.Close()
                Exit Sub
            End Try
            dImage = DownloadItem.dImage
            Dim response As HttpWebResponse
            Try
                ' Non-WebException failures here fall through to the method's outer handler.
                response = DirectCast(request.GetResponse(), HttpWebResponse)
                If StopDownload = True Then
                    ShowStatus(DownloadStatus.Pause)
                    response.Close()
                    myfile.Close()
                    Exit Sub
                End If
            Catch ex As WebException
                ShowStatus(DownloadStatus.ErrorDownload)
                ShowLog(ex.Message)
                myfile.Close()
                Exit Sub
            End Try
            If response Is Nothing Then
                ShowLog("Get resource faild!Please check your input url.")
                ShowStatus(DownloadStatus.ErrorDownload)
                myfile.Close()
                Exit Sub
            End If
            'print response headers
            Dim headers As WebHeaderCollection = response.Headers
            ' The enumerator only counts headers; each key is fetched by position with index,
            ' which starts at 0.
            Dim it As IEnumerator = headers.GetEnumerator()
            Dim index As Int16
            ShowLog("    HTTP/" & response.ProtocolVersion.ToString & "  " & response.StatusCode & "  " & response.StatusDescription)
            While it.MoveNext
                Dim key As String = headers.GetKey(index)
                ' Any header name containing "Accept-Ranges" marks the item resumable for its next
                ' attempt; only the first value of each header is logged.
                If key.Contains("Accept-Ranges") Then DownloadItem.Range = True
                Dim values As String() = headers.GetValues(key)
                ShowLog("    " & key & ": " & values(0))
                index += 1
            End While

            ' ContentLength covers only the requested range, so StartPos is added back. For
            ' example, 1,000,000 bytes on disk and a 4,000,000-byte response give a total of
            ' 5,000,000.
            TotalBytes = response.ContentLength + StartPos
            _totalBytes = response.ContentLength
            _downloadBytes = 0
            dTotalSize = FormatSizeFromByte(TotalBytes, 2)
            DownloadItem.dSize = dTotalSize
            Dim download As Stream
            download = response.GetResponseStream()

            TotalDownloadedByte = StartPos
            Dim intSize As Long
            ' VB array bounds are inclusive, so this buffer holds 4097 bytes.
            Dim buffer(4096) As Byte
            ' The first read happens before the loop; a zero-byte read ends it, so an empty body
            ' goes straight to Complete.
            intSize = download.Read(buffer, 0, buffer.Length)
            ShowStatus(DownloadStatus.Downloading)
            ' The speed callback fires immediately and then every 1000 ms on a thread-pool thread,
            ' sharing the byte counters with this loop.
            timer = New Threading.Timer(timerDelegate)
            timer.Change(0, 1000)
            Do While intSize > 0
                ' A pause closes both streams and leaves the .temp file in place, so a later run
                ' with Range set can continue from its length.
                If StopDownload = True Then
                    ShowStatus(DownloadStatus.Pause)
                    Try
                        download.Close()
                        myfile.Close()
                        timer.Dispose()
                        Exit Sub
                    Catch ex As Exception
                    End Try
                End If
                TotalDownloadedByte = intSize + TotalDownloadedByte
                _downloadBytes = _downloadBytes + intSize

                ' Lets the Windows Forms message loop run, since this loop blocks the thread that
                ' called StartDownload.
                System.Windows.Forms.Application.DoEvents()
                Try
                    myfile.Write(buffer, 0, intSize)
                Catch ex As Exception
                    ShowStatus(DownloadStatus.ErrorDownload)
                    ShowLog("Error: " & ex.Message)
                    download.Close()
                    myfile.Close()
                    Exit Sub
                End Try

                Try
                    intSize = download.Read(buffer, 0, buffer.Length)
                Catch ex As Exception
                    ShowStatus(DownloadStatus.ErrorDownload)
                    ShowLog("Error: This may be caused by your network connection, please download it later.")
                    download.Close()
                    myfile.Close()
                    Exit Sub
                End Try
            Loop
            ' Complete is reported before the temp file is renamed, so a failed move is only
            ' logged afterwards.
            ShowStatus(DownloadStatus.Complete)

            download.Close()
            myfile.Close()

            Try
                Dim InFilePath As String = dOutputFullName & ".temp"
                ' Any existing file with the final name is deleted so the move can take its place.
                If (File.Exists(dOutputFullName)) Then
                    File.Delete(dOutputFullName)
                End If
                File.Move(InFilePath, dOutputFullName)
            Catch ex As Exception
                ShowLog("Move file error! " & ex.Message)
            End Try
            dPercent = 100
            timer.Dispose()
            If Not dDownloadItem Is Nothing Then
                dDownloadItem.dPercent = dPercent
            End If
        Catch ex As Exception
            ShowStatus(DownloadStatus.ErrorDownload)
            ShowLog("Error: " & ex.Message)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Speed is session bytes divided by whole seconds since StartDownload began. For example,
    ''' 3,000,000 bytes after 10 s shows about 300,000 bytes per second in FormatSizeFromByte form.
    ''' Percent is overall bytes over the total, e.g. 2,500,000 of 5,000,000 gives 50. Nothing is
    ''' updated during the first second or while no bytes have arrived, and any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub TimerCallback_Speed(ByVal state As Object)
        Try
            Dim dtNow As Date = Now
            Dim counterTime As Integer = DateDiff(DateInterval.Second, _downloadCreateTime, dtNow)
            If counterTime > 0 Then
                Dim value As Double = _downloadBytes / counterTime
                If value > 0 Then
                    dDownloadItem.dSpeed = FormatSizeFromByte(value, 2) & "/s"
                    dPercent = Convert.ToInt64((TotalDownloadedByte / TotalBytes) * 100) '[0%-100%]'
                    If Not dDownloadItem Is Nothing Then
                        dDownloadItem.dPercent = dPercent
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends one line: current time, two spaces, the text.
    ''' </summary>
    Private Sub ShowLog(ByVal content As String)
        dLogs = dLogs & Now & "  " & content & vbNewLine
    End Sub
    ''' <summary>
    ''' Replaces every character that Path.GetInvalidFileNameChars lists with '_', e.g. "a/b:c.mp4"
    ''' becomes "a_b_c.mp4", so titles can be used as file names.
    ''' </summary>
    Private Function ToFileName(ByVal name As String) As String
        For Each c As Char In Path.GetInvalidFileNameChars()
            name = name.Replace(c, "_"c)
        Next
        Return name
    End Function
    ''' <summary>
    ''' When a DownloadItem exists, each state is copied to it and logged. Requesting and Pause
    ''' leave the local dStatus unchanged. Complete and ErrorDownload also pass dLink to func.RP,
    ''' and ErrorDownload disposes the speed timer. Without a DownloadItem only dStatus is set and
    ''' nothing is logged.
    ''' </summary>
    Private Sub ShowStatus(ByVal status As DownloadStatus)
        If Not dDownloadItem Is Nothing Then
            With dDownloadItem
                Select Case status
                    Case DownloadStatus.Requesting
                        .dStatus = DownloadStatus.Requesting
                        ShowLog("Requesting to " & dLink)
                    Case DownloadStatus.Downloading
                        ShowLog("Downloading")
                        .dStatus = DownloadStatus.Downloading
                        dStatus = DownloadStatus.Downloading
                    Case DownloadStatus.Complete
                        ShowLog("Complete")
                        .dStatus = DownloadStatus.Complete
                        dStatus = DownloadStatus.Complete
                        func.RP.DownloadSuccessUrl_Add(dLink)
                    Case DownloadStatus.ErrorDownload
                        .dStatus = DownloadStatus.ErrorDownload
                        dStatus = DownloadStatus.ErrorDownload
                        If Not timer Is Nothing Then timer.Dispose()
                        func.RP.DownloadErrorUrl_Add(dLink)
                    Case DownloadStatus.Pause
                        ShowLog("Pause")
                        .dStatus = DownloadStatus.Pause
                End Select
            End With
        Else
            dStatus = status
        End If
    End Sub
    ''' <summary>
    ''' Maps a lower-cased Content-Type to a file extension, returning "" when the type starts with
    ''' neither "video" nor "audio" or has no known marker. Order matters because of substring
    ''' tests: "3gpp2" is checked before "3gp", so "video/3gpp2" gives "3g2". Likewise "audio/mpeg"
    ''' reaches "mpeg" only after "mp3" and "mp2" and gives "mp3".
    ''' </summary>
    Private Function GetExtname(ByVal type As String) As String
        type = type.ToLower
        If type.StartsWith("video") Then
            If type.Contains("mp4") Then
                Return "mp4"
            ElseIf type.Contains("3gpp2") Then
                Return "3g2"
            ElseIf type.Contains("3gp") Then
                Return "3gp"
            ElseIf type.Contains("h261") Then
                Return "h261"
            ElseIf type.Contains("h263") Then
                Return "h263"
            ElseIf type.Contains("mpeg") Then
                Return "mpeg"
            ElseIf type.Contains("ogg") Then
                Return "ogg"
            ElseIf type.Contains("quicktime") Then
                ' Both "quicktime" and "mov" map to the same "mov" extension.
                Return "mov"
            ElseIf type.Contains("mov") Then
                Return "mov"
            ElseIf type.Contains("avi") Then
                Return "avi"
            ElseIf type.Contains("asf") Then
                Return "asf"
            ElseIf type.Contains("wmv") Then
                Return "wmv"
            ElseIf type.Contains("f4v") Then
                Return "f4v"
            ElseIf type.Contains("flv") Then
                Return "flv"
            ElseIf type.Contains("m4v") Then
                Return "m4v"
            ElseIf type.Contains("msvideo") Then
                ' "msvideo" is tested last, so a type such as "video/x-msvideo" yields "avi" only
                ' if no earlier marker matched.
                Return "avi"
            End If
        ElseIf type.StartsWith("audio") Then
            If type.Contains("midi") Then
                Return "midi"
            ElseIf type.Contains("ogg") Then
                Return "ogg"
            ElseIf type.Contains("m4v") Then
                Return "m4v"
            ElseIf type.Contains("aac") Then
                Return "aac"
            ElseIf type.Contains("aiff") Then
                Return "aiff"
            ElseIf type.Contains("wma") Then
                Return "wma"
            ElseIf type.Contains("realaudio") Then
                Return "ram"
            ElseIf type.Contains("wav") Then
                Return "wav"
            ElseIf type.Contains("mp3") Then
                Return "mp3"
            ElseIf type.Contains("mp2") Then
                Return "mp2"
            ElseIf type.Contains("mpeg") Then
                Return "mp3"
            ElseIf type.Contains("mp4") Then
                ' Audio types mentioning "mp4" yield "mp4a" only after every other audio marker,
                ' including "mpeg", has failed to match.
                Return "mp4a"
            End If
        End If
        Return ""
    End Function
End Class
