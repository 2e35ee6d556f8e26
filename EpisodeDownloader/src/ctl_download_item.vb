' A WinForms control for one row of a download list. It holds a download's request details (URL,
' referer, cookie, user agent, file names) and shows its title, thumbnail, status icon, progress
' bar or running time, and size and speed text. The constructor builds a Downloader from the row
' itself, and StartDownload runs that downloader on a background thread. Properties such as
' Status, TotalBytes, DownloadBytes and RTMPDownloadPercent update the display when set, and
' ShowProgress hands bar updates from other threads to the control's own thread. A timer turns the
' byte counts into an average speed, and mouse handlers manage selection, with Ctrl toggling.
Imports System.Net
Imports System.Web.HttpUtility
Imports System.Text
Imports System.IO

Public Class ctl_download_item

#Region "Control Event"
    ''' <summary>
    ''' Raised after each mouse-down that is not skipped. It carries whether Ctrl was held, so a
    ''' listener can tell a toggle from a plain single selection.
    ''' </summary>
    Public Event SelectedChanged(ByVal selected As Boolean, ByVal sender As ctl_download_item, ByVal control_key As Boolean)
    Public Event DownloadStatusChanged(ByVal status As DownloadStatus, ByVal sender As ctl_download_item)
    ''' <summary>
    ''' Raised only by setting RTMPOutputReceived, which passes its text straight through.
    ''' </summary>
    Public Event ReceiveRTMPOutput(ByVal content As String)
#End Region

#Region "Color and Image"
    ''' <summary>
    ''' Me.BackColor and Panel_BG.BackColor are always set as a pair from these colors. Selection
    ''' wins over hover, and hover wins over the plain color.
    ''' </summary>
    Private Color_MouseHover_BG As Color = Color.FromArgb(50, 50, 50)
    Private Color_MouseHover_Line As Color = Color.FromArgb(24, 24, 24)
    Private Color_MouseLeave As Color = Color.FromArgb(39, 39, 39)
    Private Color_Selected As Color = Color.FromArgb(68, 68, 68)
    Private Color_Selected_BG As Color = Color.FromArgb(50, 50, 50)
    Private img_share_MouseEnter As Image = My.Resources.Resources.share1
    Private img_share_MouseLeave As Image = Tools.GetGrayImage(My.Resources.Resources.share1)
#End Region

#Region "Properties"
    Private _selected As Boolean = False
    Public Property control_key As Boolean = False
    ''' <summary>
    ''' The setter recolours on every set. When the row is deselected while the pointer is over it,
    ''' mouse_enter keeps the hover colours instead of the plain one.
    ''' </summary>
    Public Property Selected As Boolean
        Set(value As Boolean)
            _selected = value
            If _selected Then
                Me.BackColor = Color_Selected
                Panel_BG.BackColor = Color_Selected_BG
            ElseIf mouse_enter Then
                Me.BackColor = Color_MouseHover_Line
                Panel_BG.BackColor = Color_MouseHover_BG
            Else
                Me.BackColor = Color_MouseLeave
                Panel_BG.BackColor = Color_MouseLeave
            End If
        End Set
        Get
            Return _selected
        End Get
    End Property

    ''' <summary>
    ''' Invoke blocks until the control's thread has run the action. It needs a window handle, which
    ''' is why the constructor creates one.
    ''' </summary>
    Public WriteOnly Property ShowHDPicture As Boolean
        Set(value As Boolean)
            Me.Invoke(DoSomething, "show_hd", value)
        End Set
    End Property
    Private _status As DownloadStatus = DownloadStatus.Waitting
    Private _image As Image = My.Resources.Resources.noPic
    ''' <summary>
    ''' Setting Nothing stores Nothing, so the getter returns Nothing, but the picture box shows the
    ''' noPic placeholder.
    ''' </summary>
    Public Property Image() As Image
        Set(value As Image)
            _image = value
            If _image Is Nothing Then
                Pic.Image = My.Resources.Resources.noPic
            Else
                Pic.Image = _image
            End If
        End Set
        Get
            Return _image
        End Get
    End Property
    Private _title As String = ""
    Public Property Title() As String
        Set(ByVal value As String)
            _title = value
            lblTitle.Text = value
        End Set
        Get
            Return _title
        End Get
    End Property
    Private _elapsed_seconds As Long = 0
    Private _downloader As Downloader = Nothing

    Private mouse_enter As Boolean = False

    Public Property ImageUrl As String = ""
    ''' <summary>
    ''' The setter picks the status icon. Only for Complete on an RTMP row whose file exists does it
    ''' read play time (milliseconds) and size from MediaInfo and write "size, hh:mm:ss". Any
    ''' exception here is swallowed, and DownloadStatusChanged is still raised on whichever thread
    ''' set the value.
    ''' </summary>
    Public Property Status() As DownloadStatus
        Set(ByVal value As DownloadStatus)
            Dim rtmpinfo As MediaInfoWrapper.MediaInfo
            Dim duration As String
            Dim filesize As String
            _status = value
            Try


                Select Case _status
                    Case DownloadStatus.Requesting
                        PicStatus.Image = My.Resources.downloadrequesting
                    Case DownloadStatus.Downloading
                        PicStatus.Image = My.Resources.downloading
                    Case DownloadStatus.Complete
                        PicStatus.Image = My.Resources.downloadcomplete
                        ' ----------------------------------------------
                        '  Begin: Get Movie Length using mediainfo.dll
                        If DownloadFrom = DownloadType.RTMP Then
                            If File.Exists(Me.FullName) Then
                                rtmpinfo = New MediaInfoWrapper.MediaInfo(Me.FullName)
                                duration = rtmpinfo.General(0).PlayTime
                                filesize = rtmpinfo.General(0).FileSize
                                If duration <> "" And filesize <> "" Then
                                    If IsNumeric(duration) And IsNumeric(filesize) Then
                                        ' duration stays a String. For example, "90500" becomes
                                        ' "90.5", and CLng then rounds half to even, giving 90
                                        ' seconds.
                                        duration = CDbl(duration) / 1000

                                        lblDownloadInfo.Text = String.Format("{0}, {1}", Tools.FormatSizeFromByte(CDbl(filesize), 2), Tools.FormatTimeFromSecondsToHHMMSS(CLng(duration)))
                                    End If
                                End If
                            End If
                        End If
                        '  End: Get Movie Length using mediainfo.dll
                        ' ----------------------------------------------
                    Case DownloadStatus.Error
                        PicStatus.Image = My.Resources.errordownload
                    Case DownloadStatus.Waitting
                        PicStatus.Image = My.Resources.downloadwaitting
                    Case DownloadStatus.Paused
                        PicStatus.Image = My.Resources.pausedownload
                End Select
            Catch ex As Exception

            End Try

            RaiseEvent DownloadStatusChanged(_status, Me)
        End Set
        Get
            Return _status
        End Get
    End Property

    Private _TotalBytes As Double = 0
    Public Property TotalBytes As Double
        Set(ByVal value As Double)
            _TotalBytes = value
            ' CInt rounds to an Integer, and a total beyond Integer.MaxValue raises
            ' OverflowException to the caller. A row saved before its size was known gives 0,
            ' which leaves the bar's Max as it was.
            If CInt(value) > MyProgressBar1.Min Then MyProgressBar1.Max = CInt(value)
        End Set
        Get
            Return _TotalBytes
        End Get
    End Property
    Private _DownloadBytes As Double = 0
    ''' <summary>
    ''' The value is stored for every type, but it moves the bar only for types other than RTMP and
    ''' LiveTV, where the bar's Max is the byte total. The CInt conversion has the same Integer
    ''' limit as TotalBytes.
    ''' </summary>
    Public Property DownloadBytes As Double
        Set(ByVal value As Double)
            _DownloadBytes = value
            If DownloadFrom <> DownloadType.RTMP And DownloadFrom <> DownloadType.LiveTV Then
                ShowProgress(CInt(value))
            End If
        End Set
        Get
            Return _DownloadBytes
        End Get
    End Property
    ''' <summary>
    ''' The bar's Max stays 100 from the constructor unless TotalBytes replaces it. The getter reads
    ''' the bar's current value whatever the type.
    ''' </summary>
    Public Property RTMPDownloadPercent As Integer
        Set(ByVal value As Integer)
            ' Only RTMP uses a percentage; every other type ignores it.
            If DownloadFrom = DownloadType.RTMP Then
                ShowProgress(value)
            End If

        End Set
        Get
            Return MyProgressBar1.Value
        End Get
    End Property
    ''' <summary>
    ''' The timer subtracts this from DownloadBytes, so the speed counts only bytes received in this
    ''' session and not bytes already on disk when the download resumed.
    ''' </summary>
    Public Property InitDownloadByte As Long = 0
    Public Property URL As String = ""
    Public Property RealURL As String = ""
    Public Property ShortUrl As String = ""
    Public Property Referer As String = ""
    Public Property Cookie As String = ""
    Public Property UserAgent As String = ""
    Public Property Range As Boolean = False
    Public Property DownloadLog As StringBuilder = New StringBuilder
    Private _fullName As String = ""
    Public Property TempName As String
    ''' <summary>
    ''' Each set recomputes TempName, for example "a.mp4" gives "a.mp4.temp", overwriting any
    ''' TempName assigned directly before.
    ''' </summary>
    Public Property FullName As String
        Set(ByVal value As String)
            _fullName = value
            TempName = _fullName & ".temp"
        End Set
        Get
            Return _fullName
        End Get
    End Property
    Public Property RTMPDownloadDuration As Double = 0
    Public Property RTMPDownloadSize As Double = 0
    ''' <summary>
    ''' Created only in the constructor for RTMP rows, and Nothing for every other type.
    ''' </summary>
    Public Property RTMPmetadataInfo As StringBuilder
    Public WriteOnly Property RTMPOutputReceived As String
        Set(value As String)
            RaiseEvent ReceiveRTMPOutput(value)
        End Set
    End Property

    Public Property DownloadFrom As DownloadType = DownloadType.URL
#End Region


#Region "Do something"
    ''' <summary>
    ''' A single delegate instance that routes work by action name. An unknown name does nothing,
    ''' and exceptions inside Do_Something are swallowed.
    ''' </summary>
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Try
            Select Case ActionType
                Case "show_hd"
                    picHD.Visible = CBool(Args)
                Case "show_progress"
                    MyProgressBar1.Value = CInt(Args)
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The last hundredth of the bar sent across threads. It starts at -1, so the first
    ''' cross-thread update is always sent.
    ''' </summary>
    Private _progress_shown As Long = -1
    ''' <summary>
    ''' The bar draws itself as its value is set, so a download thread hands the value to the
    ''' control's own thread, without waiting for it, each time the bar moves by a hundredth.
    ''' </summary>
    Private Sub ShowProgress(ByVal value As Integer)
        If Me.InvokeRequired Then
            ' CLng keeps value * 100 from overflowing Integer, and Math.Max guards a zero Max.
            ' Example: with Max 200000, a value of 1500 gives 0 and 2000 gives 1, so only the
            ' second is posted. Calls already on the control's thread are never throttled.
            Dim hundredths As Long = CLng(value) * 100 \ Math.Max(1, MyProgressBar1.Max)
            If hundredths = _progress_shown Then Exit Sub
            _progress_shown = hundredths
            Me.BeginInvoke(DoSomething, "show_progress", value)
        Else
            Do_Something("show_progress", value)
        End If
    End Sub
#End Region


    ''' <summary>
    ''' If any step throws, the exception is logged and the remaining steps, including creating
    ''' _downloader, are skipped.
    ''' </summary>
    Public Sub New(ByVal download_from As DownloadType, ByVal video_url As String, ByVal video_title As String)
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' The download thread calls into the row as soon as it starts, which may be before the
            ' list adds the row, so the row makes its handle here.
            Me.CreateHandle()

            ' Add any initialization after the InitializeComponent() call.
            Me.URL = video_url
            Me.DownloadFrom = download_from

            ' Check download from: need to check if it is `youtube.com`, `dailymotion.com`, `vimeo.com`, `blip.tv` -> Show Share Button
            If Me.DownloadFrom = DownloadType.URL Then
                ' The result of CheckVideoType picks an entry from AllSupportedWebsites, and the
                ' share button shows only for the five hosts listed.
                Dim nWhichWebsiteIsIt = Func.AV.CheckVideoType(Me.URL)
                Dim _website = Func.AV.AllSupportedWebsites(nWhichWebsiteIsIt)
                If _website = "youtube.com" Or _website = "dailymotion.com" Or _website = "vimeo.com" Or _website = "blip.tv" Or _website = "youtu.be" Then
                    btnShare.Visible = True
                Else
                    btnShare.Visible = False
                End If
            Else
                btnShare.Visible = False
            End If

            ' The cleaned title is the one the label shows and the one passed to the Downloader
            ' below.
            Me.Title = Tools.RemoveInvalidChars(video_title)
            lblDownloadInfo.Text = "Unknown"
            ' This is the default range for percentages. A later positive TotalBytes replaces it
            ' with the byte total.
            MyProgressBar1.Max = 100
            MyProgressBar1.Value = 0

            lblVideoTime.Visible = False

            ' LiveTV swaps the progress bar for a running time label. RTMP gets a metadata
            ' buffer.
            Select Case Me.DownloadFrom
                Case DownloadType.LiveTV
                    MyProgressBar1.Visible = False
                    lblVideoTime.Visible = True
                    lblVideoTime.Text = "00:00:00"
                Case DownloadType.RTMP
                    RTMPmetadataInfo = New StringBuilder
            End Select
            ' Created last, so the downloader receives the final URL, type and cleaned title along
            ' with the row.
            _downloader = New Downloader(Me.DownloadFrom, Me, Me.URL, Me.Title)
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the labels directly with no Invoke, so it must run on the control's thread, as the
    ''' timer does. Example for URL, Record and Episode: with nothing downloaded and no total it
    ''' shows "-- / -- 12 KB/s". "/s" is added only when a speed was passed, LiveTV always adds it,
    ''' and RTMP ignores speed. Errors are swallowed.
    ''' </summary>
    Public Sub ShowSizeAndSpeed(Optional ByVal speed As String = "")
        Try
            Select Case Me.DownloadFrom
                Case DownloadType.URL, DownloadType.Record, DownloadType.Episode
                    If speed <> "" Then
                        speed = speed & "/s"
                    End If
                    If DownloadBytes = 0 Then
                        If TotalBytes = 0 Then
                            lblDownloadInfo.Text = String.Format("{0} / {1} {2}", "--", "--", speed)
                        Else
                            lblDownloadInfo.Text = String.Format("{0} / {1} {2}", "--", Tools.FormatSizeFromByte(TotalBytes, 1), speed)
                        End If
                    Else
                        lblDownloadInfo.Text = String.Format("{0} / {1} {2}", Tools.FormatSizeFromByte(DownloadBytes, 1), Tools.FormatSizeFromByte(TotalBytes, 1), speed)
                    End If
                Case DownloadType.LiveTV
                    lblDownloadInfo.Text = String.Format("{0}, {1}/s", Tools.FormatSizeFromByte(DownloadBytes, 2), speed)
                    lblVideoTime.Text = Tools.FormatTimeFromSecondsToHHMMSS(CLng(RTMPDownloadDuration))

                Case DownloadType.RTMP
                    lblDownloadInfo.Text = String.Format("{0}, {1}", Tools.FormatSizeFromByte(RTMPDownloadSize, 2), Tools.FormatTimeFromSecondsToHHMMSS(CLng(RTMPDownloadDuration)))
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Public Sub StopDownload()
        _downloader.StopDownload()
    End Sub

    ''' <summary>
    ''' The download runs on its own thread, so the list stays responsive. The item counts as
    ''' Requesting from here on, so the next limit check already sees it.
    ''' </summary>
    Public Sub StartDownload()
        Me.Status = DownloadStatus.Requesting
        ' IsBackground means this thread does not keep the process alive once the application's
        ' foreground threads end.
        Dim td As New System.Threading.Thread(AddressOf _downloader.StartDownload)
        td.IsBackground = True
        td.Start()
    End Sub


    ''' <summary>
    ''' A right-click while control_key is set returns early, so it leaves a Ctrl-built selection
    ''' intact and raises no event. Ctrl toggles the row. A plain click only ever selects and clears
    ''' control_key. The test needs Ctrl alone, so Ctrl+Shift counts as a plain click.
    ''' </summary>
    Private Sub ItemDownload_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, lblTitle.MouseDown, lblDownloadInfo.MouseDown, MyProgressBar1.MyMouseDown, Panel_Image_BG_Black.MouseDown, Panel_BG.MouseDown, Panel_Image_BG_Gray.MouseDown, Pic.MouseDown, picHD.MouseDown, lblVideoTime.MouseDown, btnShare.MouseDown, PicStatus.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right And Me.control_key Then
                Exit Sub
            End If
            If Control.ModifierKeys = Keys.Control Then
                Me.control_key = True
                If Me.Selected Then
                    Me.Selected = False
                Else
                    Me.Selected = True
                End If
            Else
                Me.control_key = False
                If Me.Selected = False Then
                    Me.Selected = True
                End If
            End If

            ' Raise event
            RaiseEvent SelectedChanged(Me.Selected, Me, Me.control_key)

            If sender Is btnShare Then
                btnShare.Image = img_share_MouseEnter
                Dim p As Point = Me.PointToScreen(btnShare.Location)

                Dim shareForm As New frmShareIt(Me)
                Dim x, y As Int32
                ' The form is placed up and left of the button. For example, a 300-pixel-wide form
                ' gets x = p.X - 270. ShowDialog blocks until it closes, and then it is disposed.
                x = p.X - shareForm.Width + 30
                y = p.Y - shareForm.Height + 15

                With shareForm
                    .Owner = frmMain
                    .Location = New Point(x, y)
                    .ShowDialog()
                    .Dispose()
                End With
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub


    ''' <summary>
    ''' Hover colours apply only to unselected rows. mouse_enter is recorded so the Selected setter
    ''' can restore the hover look on deselect.
    ''' </summary>
    Private Sub ItemSearch_MouseEnter(sender As Object, e As System.EventArgs) Handles Pic.MouseEnter, lblTitle.MouseEnter, lblDownloadInfo.MouseEnter, MyProgressBar1.MyMouseEnter, Panel_Image_BG_Black.MouseEnter, Panel_BG.MouseEnter, Panel_Image_BG_Gray.MouseEnter, Pic.MouseEnter, picHD.MouseEnter, lblVideoTime.MouseEnter, btnShare.MouseEnter, PicStatus.MouseEnter, Me.MouseEnter, MyBase.MouseEnter
        Try
            If Not Me.Selected Then
                Me.BackColor = Color_MouseHover_Line
                Panel_BG.BackColor = Color_MouseHover_BG
            End If
            If sender Is btnShare Then
                ToolTip1.SetToolTip(btnShare, Lang.commShareThisVideo)
            End If
            mouse_enter = True
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Sub ItemSearch_MouseLeave(sender As Object, e As System.EventArgs) Handles Pic.MouseLeave, lblTitle.MouseLeave, lblDownloadInfo.MouseLeave, MyProgressBar1.MyMouseLeave, Panel_Image_BG_Black.MouseLeave, Panel_BG.MouseLeave, Panel_Image_BG_Gray.MouseLeave, Pic.MouseLeave, picHD.MouseLeave, lblVideoTime.MouseLeave, btnShare.MouseLeave, PicStatus.MouseLeave, Me.MouseLeave
        ' Selected rows keep their selection colours when the pointer leaves.
        If Not Me.Selected Then
            Me.BackColor = Color_MouseLeave
            Panel_BG.BackColor = Color_MouseLeave
        End If
        mouse_enter = False

    End Sub

    Private Sub ItemDownload_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Applies the unselected colours once the control loads, taking mouse_enter into account.
        Me.Selected = False
    End Sub

    Private Sub PicStatus_Click(sender As System.Object, e As System.EventArgs) Handles PicStatus.Click
        Try
            ' Shows the log text as it is at the moment of the click; later additions do not
            ' appear in the open dialog.
            Dim frm As New frmShowDownloadLog
            With frm
                .Logs = Me.DownloadLog.ToString
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try

    End Sub

    Private Sub TimerDownloadInfo_Tick(sender As System.Object, e As System.EventArgs) Handles TimerDownloadInfo.Tick
        Try
            Dim speed As Double
            Dim speedString As String
            Dim bytes_downloaded As Long
            ' The elapsed count advances only while Downloading, so paused or waiting ticks are
            ' left out of the average. It is never reset, and it is at least 1 when the division
            ' below runs.
            If _status = DownloadStatus.Downloading Then

                _elapsed_seconds = _elapsed_seconds + 1
                bytes_downloaded = 0

                If DownloadFrom = DownloadType.LiveTV Then
                    ' LiveTV has no byte count of its own here, so the size of the file on disk is
                    ' used and copied into DownloadBytes. For this type that neither moves the bar
                    ' nor changes the running time.
                    If IO.File.Exists(FullName) Then
                        Dim Fi As New IO.FileInfo(FullName)
                        bytes_downloaded = Fi.Length
                        DownloadBytes = bytes_downloaded
                    End If

                Else
                    bytes_downloaded = CLng(DownloadBytes - InitDownloadByte)
                End If


                ' An average per tick since the first Downloading tick. Example: InitDownloadByte
                ' 1,000,000, DownloadBytes 4,000,000 and 30 ticks give 100,000 bytes per tick.
                speed = bytes_downloaded / _elapsed_seconds
                speedString = Tools.FormatSizeFromByte(speed, 1)
                ShowSizeAndSpeed(speedString)
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
End Class
