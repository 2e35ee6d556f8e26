' Plays a local media file, or a live stream that is still being downloaded, in a resizable window
' with its own controls, shortcut keys, fade effects and full-screen mode. One of the Init
' overloads runs first; each leads to PrepareMedia, which reads the MediaInfo held in MI, sizes
' the window to the video and sets _init so that Play, Stop and Space take effect. PlayVideo then
' moves Status between Stopped, Playing and Paused, and MediaPlayer's ShowPlayedTime events keep
' the trackbar and time label in step. For streams, TimerCheckCanPlay repeats Init until the file
' holds ten seconds of media, and TimerGetDuration then keeps extending the trackbar. A close
' request is held back until TimerOpacity has faded the form out, and only then is PlayerClosing
' raised.
Imports System.Runtime.InteropServices

Partial Public Class frmFullPlayer
    ''' <summary>
    ''' WndProc answers this message with the HT* codes below so that Windows treats the bands along
    ''' the form's edges as sizing borders.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = 132
    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const HTLEFT As Integer = 10
    Private Const HTRIGHT As Integer = 11
    Private Const HTTOP As Integer = 12
    Private Const HTTOPLEFT As Integer = 13
    Private Const HTTOPRIGHT As Integer = 14
    Private Const HTBOTTOM As Integer = 15
    Private Const HTBOTTOMLEFT As Integer = 16
    Private Const HTBOTTOMRIGHT As Integer = 17

    ''' <summary>
    ''' ReleaseCapture and SendMessage work together in btnResize_MouseDown to hand a mouse drag
    ''' over to the system's own window handling.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="ReleaseCapture")> _
    Public Shared Function ReleaseCapture() As Boolean
    End Function

    <DllImport("user32.dll", EntryPoint:="SendMessage")> _
    Public Shared Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Width in pixels of the band along each client edge that WndProc reports as a sizing border.
    ''' </summary>
    Private space As Integer = 10
    ''' <summary>
    ''' Reset to False on every message and set to True only when WndProc has just reported a sizing
    ''' edge.
    ''' </summary>
    Private canChange As Boolean = False

    Private Sub btnResize_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResize.MouseDown
        ' The button holds mouse capture while pressed, so the capture is released before the
        ' system command below takes over the drag.
        ReleaseCapture()
        ' Sends WM_SYSCOMMAND with the fixed command value 61448 to this form's own handle, so
        ' Windows rather than the button handles the rest of the drag.
        SendMessage(Me.Handle, WM_SYSCOMMAND, 61448, 0)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' The base handler runs first so m.Result already holds the default hit-test result, and
        ' the code below replaces it only for points near the edges.
        MyBase.WndProc(m)
        canChange = False

        If m.Msg = WM_NCHITTEST Then
            If 1 = 1 Then
                ' LParam packs the screen position as two signed 16-bit words. Shifting left 16
                ' and then arithmetically right 16 sign-extends the low word into X, and a plain
                ' right shift gives Y. For example, x = -5 on a monitor to the left of the primary
                ' one arrives as 0xFFFB and becomes -5, not 65531.
                Dim p As New Point(((CInt(m.LParam) << 16) >> 16), CInt(m.LParam) >> 16)
                ' Converts the position to client coordinates so it can be compared against
                ' ClientSize.
                p = MyBase.PointToClient(p)

                ' A maximized form keeps the default result, so its edges cannot be dragged.
                If Not Me.WindowState = FormWindowState.Maximized Then
                    ' Columns are tested first (the left band, then the right band, then the
                    ' middle), and rows within each. Example: with space = 10 and a 400x300
                    ' client, point (3, 295) lies in the left band with Y >= 290, giving
                    ' HTBOTTOMLEFT.
                    If p.X <= space Then
                        If p.Y <= space Then
                            m.Result = HTTOPLEFT
                            canChange = True
                        ElseIf p.Y >= (ClientSize.Height - space) Then
                            m.Result = HTBOTTOMLEFT
                            canChange = True
                        Else
                            m.Result = HTLEFT
                            canChange = True
                        End If
                    ElseIf p.X >= (ClientSize.Width - space) Then
                        If p.Y <= space Then
                            m.Result = HTTOPRIGHT
                            canChange = True
                        ElseIf p.Y >= (ClientSize.Height - space) Then
                            m.Result = HTBOTTOMRIGHT
                            canChange = True
                        Else
                            m.Result = HTRIGHT
                            canChange = True
                        End If
                    Else
                        ' In the middle column only the top and bottom bands change the result.
                        ' Interior points keep what the base handler returned.
                        If p.Y <= space Then
                            m.Result = HTTOP
                            canChange = True
                        ElseIf p.Y >= (ClientSize.Height - space) Then
                            m.Result = HTBOTTOM
                            canChange = True
                        End If
                    End If
                End If
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scale choices for ChangeVideoSize: 50%, 100% and 200% of the first video stream. They are
    ''' picked by the size links and by keys 1 to 3.
    ''' </summary>
    Private Enum videoSize
        Half
        Normal
        [Double]
    End Enum

    Public Sub New()
        InitializeComponent()
        MediaPlayer.KeepAspect = False
        Me.Icon = My.Resources.logo
        Me.Text = App.Name
        MyFormFullPlayer1.Title = App.Name
        KeyPreview = True
        ' Builds the shortcut-key rows and places their panel. The panel's visibility comes from
        ' the saved PlayerShowShortcutKey setting.
        ShowShortKey()
        lblBuffer.Text = Lang.commLoading + "..."
        ' Keeps the help button 75 pixels in from the right edge in windowed mode. ExitFullScreen
        ' restores this same offset, and EnterFullScreen uses 10.
        btnhelp.Left = Me.Width - btnhelp.Width - 75
        MediaPlayer.KeepAspect = True
        SplitContainerShortcutKeys.SplitterDistance = 120
    End Sub

    ''' <summary>
    ''' Read through General.Item(0) and Video.Item(0) by PrepareMedia, ChangeVideoSize, PlayVideo
    ''' and the stream timers, so it must be set before any of them runs.
    ''' </summary>
    Public Property MI As MediaInfoWrapper.MediaInfo = Nothing
    Public Property MediaType As Zenvitor.Mplayer.MediaFileType = Zenvitor.Mplayer.MediaFileType.Invalid
    ''' <summary>
    ''' Within this form, Status is changed only by _play, _pause, StopVideo and the trackbar Scroll
    ''' handler. The play button, the keys and ShowPlayedTime all branch on it.
    ''' </summary>
    Public Property Status As PlayerStatus = PlayerStatus.Stopped
    Public Property isRTMPStream As Boolean = False
    Public Property FullName As String = ""
    Public Property ChannelName As String = ""

    Private _ctl_download_item As ctl_download_item = Nothing
    ''' <summary>
    ''' Assigning an item subscribes ReceiveRTMPOutput to its event. FormClosing unsubscribes from
    ''' whichever item is held when the close completes.
    ''' </summary>
    Public Property ctl_download_item As ctl_download_item
        Set(value As ctl_download_item)
            _ctl_download_item = value
            AddHandler _ctl_download_item.ReceiveRTMPOutput, AddressOf ReceiveRTMPOutput
        End Set
        Get
            Return _ctl_download_item
        End Get
    End Property

    ''' <summary>
    ''' Raised from FormClosing only after the fade-out has finished and the close is allowed to go
    ''' ahead.
    ''' </summary>
    Public Event PlayerClosing()

#Region "btnhelp"
    ''' <summary>
    ''' The help button shows image 3 while pressed, image 2 while hovered and image 1 otherwise.
    ''' The other image buttons in this form follow the same numbering.
    ''' </summary>
    Private Sub btnhelp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnhelp.MouseDown
        btnhelp.Image = My.Resources.help3
    End Sub

    Private Sub btnhelp_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhelp.MouseEnter
        btnhelp.Image = My.Resources.help2
    End Sub

    Private Sub btnhelp_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhelp.MouseLeave
        btnhelp.Image = My.Resources.help1
    End Sub

    Private Sub btnhelp_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnhelp.MouseUp
        btnhelp.Image = My.Resources.help1
    End Sub
#End Region

#Region "btnClose in ShortcutKey"
    Private Sub btnClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCloseShortcutKeys.MouseDown
        btnCloseShortcutKeys.Image = My.Resources.close3
    End Sub

    Private Sub btnClose_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseShortcutKeys.MouseEnter
        btnCloseShortcutKeys.Image = My.Resources.close2
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseShortcutKeys.MouseLeave
        btnCloseShortcutKeys.Image = My.Resources.close1
    End Sub

    Private Sub btnClose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCloseShortcutKeys.MouseUp
        btnCloseShortcutKeys.Image = My.Resources.close1
    End Sub

    ''' <summary>
    ''' Saving False to Config means ShowShortKey starts later players with the panel hidden.
    ''' btnhelp_Click shows it again without changing the setting.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseShortcutKeys.Click
        PanelShortcutKey.Visible = False
        Config.PlayerShowShortcutKey = False
    End Sub
#End Region

    ''' <summary>
    ''' A value of 0 or less is ignored, so this cannot seek back to the start. Calling the Scroll
    ''' handler with Nothing reuses its seek step, which also marks a paused player as Playing.
    ''' </summary>
    Public Sub SeekTo(ByVal value As Integer)
        If value > 0 Then
            player_trackbar.Value = value
            player_trackbar_Scroll(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Extra width and height the window needs around the video picture. ChangeVideoSize adds them
    ''' to the video size, and ExitFullScreen subtracts them to size the player panel.
    ''' </summary>
    Private Const constW As Integer = 10
    Private Const constH As Integer = 55

    ''' <summary>
    ''' Resizes the window so the video shows at the chosen scale, or at the largest size that keeps
    ''' the aspect ratio and fits the working area, and then positions it. Audio-only media leaves
    ''' the window unchanged, and any exception is logged instead of being raised to the caller.
    ''' </summary>
    Private Sub ChangeVideoSize(ByVal size As videoSize, Optional ByVal ChangeLocation As Boolean = False)
        Try
            ' PrepareMedia calls this before it sets MediaType, so on the first preparation this
            ' test sees the Invalid default.
            If Me.MediaType <> Zenvitor.Mplayer.MediaFileType.AudioOnly Then
                Dim VideoWidth As Integer = MI.Video.Item(0).Width
                Dim VideoHeight As Integer = MI.Video.Item(0).Height

                ' My.Computer.Screen is the primary screen, and WorkingArea leaves out the
                ' taskbar.
                Dim ScreenWidth As Integer = My.Computer.Screen.WorkingArea.Width
                Dim ScreenHeight As Integer = My.Computer.Screen.WorkingArea.Height

                ' Starting from the current size and location means the window keeps its size
                ' unless a branch below sets newSize.
                Dim newSize As Size = Me.Size
                Dim newLocation As System.Drawing.Point = Me.Location

                ' Set when the requested video size plus margins does not fit the working area,
                ' which switches to the fit-to-screen branch below.
                Dim max As Boolean = False
                Select Case size
                    Case videoSize.Double
                        Dim largeW As Integer = VideoWidth * 2
                        Dim largeH As Integer = VideoHeight * 2

                        ' Example: 1280x720 video on a 1920x1040 working area asks for 2570x1495
                        ' here, which is too large, so max is set.
                        If largeW + constW <= ScreenWidth And largeH + constH <= ScreenHeight Then
                            newSize = New Size(largeW + constW, largeH + constH)
                        Else
                            max = True
                        End If
                    Case videoSize.Half
                        ' The "/" operator gives a Double, and storing it in an Integer rounds
                        ' half to even. A width of 853 gives 426.5, which becomes 426.
                        Dim smallW As Integer = VideoWidth / 2
                        Dim smallH As Integer = VideoHeight / 2
                        If smallW + constW <= ScreenWidth And smallH + constH <= ScreenHeight Then
                            newSize = New Size(smallW + constW, smallH + constH)
                        Else
                            max = True
                        End If
                    Case videoSize.Normal
                        Dim NormalW As Integer = VideoWidth
                        Dim NormalH As Integer = VideoHeight

                        If NormalW + constW <= ScreenWidth And NormalH + constH <= ScreenHeight Then
                            newSize = New Size(NormalW + constW, NormalH + constH)
                        Else
                            max = True
                        End If
                End Select

                ' Landscape video first fills the screen width and derives the height from the
                ' aspect ratio. If that is too tall, it fills the height instead. Example:
                ' 1280x720 on 1920x1040 gives h = 1910*720/1280 + 55 ≈ 1129, which is over 1040,
                ' so h = 1040 and w = 985*1280/720 + 10 ≈ 1761.
                If max Then
                    If VideoWidth > VideoHeight Then
                        Dim w As Integer = ScreenWidth
                        Dim h As Integer = ((ScreenWidth - constW) * VideoHeight) / VideoWidth + constH

                        If h > ScreenHeight Then
                            h = ScreenHeight
                            w = ((ScreenHeight - constH) * VideoWidth) / VideoHeight + constW
                        End If

                        newSize = New Size(w, h)

                    Else
                        ' Portrait or square video always fills the working-area height. Its width
                        ' follows the aspect ratio plus the side margin.
                        Dim w As Integer = ((ScreenHeight - constH) * VideoWidth) / VideoHeight + constW
                        newSize = New Size(w, ScreenHeight)
                    End If
                End If

                ' Suspending layout lets the location and size changes below be applied with a
                ' single layout pass at ResumeLayout.
                Me.SuspendLayout()
                ' These are the centred coordinates. They are used when a move is requested or
                ' when the window would overflow the working area at its current spot.
                Dim x As Integer = (ScreenWidth - newSize.Width) / 2
                Dim y As Integer = (ScreenHeight - newSize.Height) / 2
                If ChangeLocation Then
                    Me.Location = New Point(x, y)
                Else
                    ' Negative coordinates are clamped to 0. If the window would then run past the
                    ' right or bottom edge, it is recentred. Example: x = 1500 with a new width of
                    ' 600 on a 1920-wide area overflows (2100), so it moves to x = 660.
                    If newLocation.X < 0 Then newLocation.X = 0
                    If newLocation.Y < 0 Then newLocation.Y = 0

                    If (newLocation.X + newSize.Width > ScreenWidth) Or ((newLocation.Y + newSize.Height) > ScreenHeight) Then
                        Me.Location = New Point(x, y)
                    Else
                        Me.Location = newLocation
                    End If
                End If

                Me.Size = newSize

                Me.ResumeLayout()
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Uses an existing MediaInfo and takes the file name from its CompleteName. The image is
    ''' shown, zoomed, in picAD by PrepareMedia in place of the default background.
    ''' </summary>
    Public Sub Init(ByVal MediaInfo As MediaInfoWrapper.MediaInfo, ByVal Image As Image)
        FullName = MediaInfo.General.Item(0).CompleteName
        MI = MediaInfo
        _image = Image
        PrepareMedia()
    End Sub
    ''' <summary>
    ''' Parses the file into a new MediaInfo. No image is passed, so _image keeps whatever value it
    ''' already had.
    ''' </summary>
    Public Sub Init(ByVal FileName As String)
        FullName = FileName
        MI = New MediaInfoWrapper.MediaInfo(FileName)
        PrepareMedia()
    End Sub
    ''' <summary>
    ''' Prepares live-stream playback. It is called once by the caller and then again on every
    ''' TimerCheckCanPlay tick, until MediaInfo reports a play time of at least ten seconds for the
    ''' file. At that point the check timer stops, playback starts and TimerGetDuration takes over.
    ''' A missing file, an empty play time or a non-numeric play time leaves the check timer
    ''' running.
    ''' </summary>
    Public Sub Init(ByVal FileName As String, ByVal RTMPStream As Boolean, ByVal Channel As String)
        Me.isRTMPStream = RTMPStream
        If isRTMPStream Then
            picAD.BackColor = Color.Black
            picAD.Image = My.Resources.live_tv_loading
        End If
        ChannelName = Channel
        Me.Text = App.Name + " - " + ChannelName
        MyFormFullPlayer1.Title = Me.Text
        pLivetvProgress.Visible = True
        TimerCheckCanPlay.Enabled = True

        Me.FullName = FileName
        If System.IO.File.Exists(FileName) Then
            MI = New MediaInfoWrapper.MediaInfo(FileName)
            Dim duration As String = MI.General.Item(0).PlayTime
            If Not duration = "" Then
                If IsNumeric(duration) Then
                    ' PlayTime is in milliseconds. "12000" gives 12, which starts playback, while
                    ' "8000" gives 8 and the form keeps waiting.
                    If duration / 1000 >= 10 Then
                        TimerCheckCanPlay.Enabled = False
                        PrepareMedia()
                        PlayVideo()
                        TimerGetDuration.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows progress lines raised by the download item. Each field is found in two passes through
    ''' Tools.GetRegExp: one pattern locates it (a number followed by kb, a number followed by sec,
    ''' or a bracketed percentage), and a second keeps only its digits.
    ''' </summary>
    Public Sub ReceiveRTMPOutput(ByVal content As String)

        Dim sKb As String = Tools.GetRegExp(Tools.GetRegExp(content, "[\d\.\s]+kb"), "[\d\.]+")
        Dim sPecentage As String
        Dim sDuration As String = Tools.GetRegExp(Tools.GetRegExp(content, "[\d\.\s]+sec"), "\d+")
        sPecentage = Tools.GetRegExp(Tools.GetRegExp(content, "\([\d\.]+%\)"), "\d+")
        ' A line that has both a kb figure and a seconds figure is wrapped in a Buffering message.
        ' Any other line is shown as received.
        If Not sKb = "" And Not sDuration = "" Then
            If Not sPecentage = "" Then
                lblBuffer.Text = String.Format("Buffering… {0} downloaded", content)
            Else
                lblBuffer.Text = String.Format("Buffering… {0} {1} downloaded", content, sPecentage)
            End If
        Else
            lblBuffer.Text = content
        End If
    End Sub

    ''' <summary>
    ''' Init(FileName) runs PrepareMedia, which replaces the four info objects with new defaults.
    ''' They are assigned afterwards so the ones passed in are the ones kept.
    ''' </summary>
    Public Sub Init(ByVal FileName As String, ByVal EffectInfo As Zenvitor.EffectInfo, ByVal SubtitleInfo As Zenvitor.SubtitleInfo, ByVal AudioInfo As Zenvitor.AudioInfo, ByVal CropInfo As Zenvitor.CropInfo)
        Me.FullName = FileName
        Me.Init(FileName)
        _effect_info = EffectInfo
        _subtitle_info = SubtitleInfo
        _audio_info = AudioInfo
        _crop_info = CropInfo
    End Sub

    ''' <summary>
    ''' Set only by PrepareMedia once the media type has been accepted. It gates the Play button,
    ''' the Stop button and the Space key.
    ''' </summary>
    Private _init As Boolean = False
    ''' <summary>
    ''' These four settings objects are passed to CreatMplayerArguments when PlayVideo starts from
    ''' Stopped.
    ''' </summary>
    Private _effect_info As Zenvitor.EffectInfo = Nothing
    Private _subtitle_info As Zenvitor.SubtitleInfo = Nothing
    Private _audio_info As Zenvitor.AudioInfo = Nothing
    Private _crop_info As Zenvitor.CropInfo = Nothing
    ''' <summary>
    ''' Set only by the Init overload that takes an image.
    ''' </summary>
    Private _image As Image = Nothing

    ''' <summary>
    ''' Every call resizes the window to normal scale and restores the saved volume step. The
    ''' remaining setup runs only while Stopped, so a call during playback changes nothing else.
    ''' Media judged Invalid returns before _init is set, so playback controls stay inert.
    ''' </summary>
    Private Sub PrepareMedia()
        ChangeVideoSize(videoSize.Normal)

        MyVolume1.Value = Config.PlayerVolume

        If Me.Status = PlayerStatus.Stopped Then
            Dim sFileName As String = IO.Path.GetFileName(MI.General.Item(0).CompleteName)

            Me.MediaType = Tools.CheckMediaFileType(MI)
            If Me.MediaType = Zenvitor.Mplayer.MediaFileType.Invalid Then
                Exit Sub
            End If

            If Not _image Is Nothing Then
                picAD.Image = _image
                picAD.SizeMode = PictureBoxSizeMode.Zoom
            Else
                picAD.Image = My.Resources.playerbg
                picAD.SizeMode = PictureBoxSizeMode.CenterImage
            End If

            Dim sFileSize As String = MI.General.Item(0).FileSize
            ' Milliseconds are divided into seconds and stored as text. "95500" becomes "95.5"
            ' before it is formatted as HH:MM:SS.
            Dim sPlayTime As String = MI.General.Item(0).PlayTime / 1000
            lblPlayedTime.Text = String.Format("00:00:00 / {0}", Tools.FormatTimeFromSecondsToHHMMSS(sPlayTime))

            _effect_info = New Zenvitor.EffectInfo
            _subtitle_info = New Zenvitor.SubtitleInfo
            _audio_info = New Zenvitor.AudioInfo
            _crop_info = New Zenvitor.CropInfo

            btnPlay.Enabled = True

            _init = True
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Pins the shortcut panel to the bottom-right corner of PanelPlayer with a 5-pixel margin, 40
    ''' pixels taller than the split container. It runs after ShowShortKey and on every resize.
    ''' </summary>
    Private Sub ChangeShortKeyLocation()
        With Me.PanelShortcutKey
            .Height = (SplitContainerShortcutKeys.Height + 40)
            .Top = Me.PanelPlayer.Height - .Height - 5
            .Left = Me.PanelPlayer.Width - .Width - 5
        End With
    End Sub

    ''' <summary>
    ''' Builds the description column and the key column from "description ,key" strings split at
    ''' the comma. The list is walked from last to first because each new top-docked label is laid
    ''' out above those added before it, which leaves the first entry at the top. For example, "Mute
    ''' ,M" yields "Mute " and "M".
    ''' </summary>
    Private Sub ShowShortKey()
        Me.PanelShortcutKey.Visible = Config.PlayerShowShortcutKey
        Me.lblShortcutKeys.Text = Lang.PlayerShortcutKyes

        Dim arrShortKeys As New ArrayList
        With arrShortKeys
            .Add(Lang.PlayerHalfSize + "(50%) ,1")
            .Add(Lang.PlayerNormalfSize + "(100%) ,2")
            .Add(Lang.PlayerDoubleSize + "(200%) ,3")
            .Add(Lang.PlayerForwards + " ,Right")
            .Add(Lang.PlayerBackwards + " ,Left")
            .Add(Lang.PlayerVolumeDown + " ,Down")
            .Add(Lang.PlayerVolumeUp + " ,Up")
            .Add(Lang.PlayerMute + " ,M")
            .Add(Lang.PlayerPlayPause + " ,Space")
            .Add(Lang.PlayerFullScreen + " ,Enter")
            .Add(Lang.btnClose + " ,Esc")
        End With

        Dim totalHeight As Integer = 0
        For i As Integer = arrShortKeys.Count - 1 To 0 Step -1
            Dim sInputKey As String = CType(arrShortKeys.Item(i), String)
            Dim arrStrings As String() = sInputKey.Split(",")

            Dim sKey As String = arrStrings(0)
            Dim sValue As String = arrStrings(1)

            Dim lblKey As New Label
            With lblKey
                .Dock = DockStyle.Top
                .Text = sKey
                .AutoSize = False
                .AutoEllipsis = True
                ' The top row gets 5 pixels of top padding and a height of 20. The other rows are
                ' 15 pixels high.
                If i = 0 Then
                    .Padding = New Padding(5, 5, 0, 0)
                    .Height = 20
                Else
                    .Padding = New Padding(5, 0, 0, 0)
                    .Height = 15
                End If
            End With

            Dim lblValue As New Label
            With lblValue
                .Dock = DockStyle.Top
                .Text = sValue
                .Padding = New Padding(0)
                .AutoSize = False
                .AutoEllipsis = True
                .Height = 15
                If i = 0 Then
                    .Padding = New Padding(0, 5, 0, 0)
                    .Height = 20
                Else
                    .Height = 15
                End If
            End With
            ' Only the key column's heights are summed; the value column uses the same height for
            ' each row.
            totalHeight += lblKey.Height
            Me.SplitContainerShortcutKeys.Panel1.Controls.Add(lblKey)
            Me.SplitContainerShortcutKeys.Panel2.Controls.Add(lblValue)
        Next
        ' The container's height matches the rows exactly, and a splitter at 120 gives the
        ' description column 120 pixels.
        Me.SplitContainerShortcutKeys.Height = totalHeight
        Me.SplitContainerShortcutKeys.SplitterDistance = 120
        ChangeShortKeyLocation()
    End Sub

#Region "Player"
    ''' <summary>
    ''' From Stopped, hands MI and MediaType to the player control, builds its arguments with the
    ''' four settings objects, and sets the trackbar maximum to the duration in seconds before
    ''' starting. Example: a PlayTime of 95500 gives 95.5, which becomes 96. From Playing it pauses,
    ''' and from Paused it resumes.
    ''' </summary>
    Public Sub PlayVideo()
        Select Case Me.Status
            Case PlayerStatus.Stopped
                MediaPlayer.MediaInfo = MI
                MediaPlayer.MediaType = Me.MediaType
                ' The volume step (0 to 10) is scaled by 10 to the player's volume range.
                MediaPlayer.Mplayer.CreatMplayerArguments(MI, _effect_info, _subtitle_info, _audio_info, _crop_info, False, (MyVolume1.Value * 10))
                player_trackbar.Max = MI.General.Item(0).PlayTime / 1000

                btnPlay.Enabled = True

                lblPlayedTime.Text = String.Format("{0} / {1}", Tools.FormatTimeFromSecondsToHHMMSS(0), Tools.FormatTimeFromSecondsToHHMMSS(player_trackbar.Max))
                _play()
            Case PlayerStatus.Playing
                _pause()
            Case PlayerStatus.Paused
                _play()
        End Select
    End Sub

    ''' <summary>
    ''' Does nothing when already stopped. Otherwise it brings back the placeholder picture, rewinds
    ''' the trackbar and disables the controls that only apply during playback.
    ''' </summary>
    Public Sub StopVideo()
        If Not Me.Status = PlayerStatus.Stopped Then
            Me.Status = PlayerStatus.Stopped
            picAD.BackColor = Color.FromArgb(32, 32, 32)
            picAD.Visible = True

            MediaPlayer.Mplayer.Stop()
            player_trackbar.Value = 0
            player_trackbar.Enabled = False
            btnStop.Enabled = False
            btnPlay.Enabled = True
            btnVolume.Enabled = False
            MyVolume1.Enabled = False
            btnPlay.Image = My.Resources.play_1
        End If
    End Sub

    ''' <summary>
    ''' The branch follows the player's own status, not Me.Status. When the player reports Paused,
    ''' Pause() is called again to resume it. Otherwise a full start runs: the crop is reset, the
    ''' control is initialised, playback starts and the placeholder is hidden.
    ''' </summary>
    Private Sub _play()
        With MediaPlayer.Mplayer
            If .PlayStatus = Zenvitor.Mplayer.MediaStatus.Paused Then
                .Pause()
                Me.Status = PlayerStatus.Playing
                btnPlay.Image = My.Resources.pauseplay1
            Else
                MediaPlayer.cInfo = New Zenvitor.CropInfo()
                MediaPlayer.ShowCrop = False
                MediaPlayer.Init()

                .Play()
                picAD.Visible = False

                Me.Status = PlayerStatus.Playing
                player_trackbar.Enabled = True
                btnStop.Enabled = True
                btnVolume.Enabled = True
                MyVolume1.Enabled = True
                btnPlay.Image = My.Resources.pauseplay1

                ' SetMute is the same toggle the volume button uses, so it is applied once to a
                ' fresh start to carry over a mute chosen earlier.
                If Not hasVolume Then
                    MediaPlayer.Mplayer.SetMute()
                End If
            End If
        End With
    End Sub

    Private Sub _pause()
        If Me.Status = PlayerStatus.Playing Then
            MediaPlayer.Mplayer.Pause()
            Me.Status = PlayerStatus.Paused
            btnPlay.Image = My.Resources.play_1
        End If

    End Sub
#End Region

#Region "btnFull"
    Private Sub btnFull_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFull.MouseDown
        btnFull.Image = My.Resources.fullscreen_3
    End Sub

    Private Sub btnFull_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFull.MouseEnter
        btnFull.Image = My.Resources.fullscreen_2

        ToolTip1.SetToolTip(btnFull, Lang.btnLargePlayer)
    End Sub

    Private Sub btnFull_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFull.MouseLeave
        btnFull.Image = My.Resources.fullscreen_1
    End Sub

    Private Sub btnFull_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFull.MouseUp
        btnFull.Image = My.Resources.fullscreen_1
    End Sub

#End Region

#Region "btnPlay"
    ''' <summary>
    ''' The button shows the pause image while playing and the play image otherwise. The suffixes 1,
    ''' 2 and 3 mean normal, hovered and pressed.
    ''' </summary>
    Private Sub btnPlay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseDown
        Select Case Me.Status
            Case PlayerStatus.Paused, PlayerStatus.Stopped
                btnPlay.Image = My.Resources.play_3
            Case PlayerStatus.Playing
                btnPlay.Image = My.Resources.pauseplay3
        End Select
    End Sub

    Private Sub btnPlay_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.MouseEnter
        Select Case Me.Status
            Case PlayerStatus.Playing
                btnPlay.Image = My.Resources.pauseplay2
            Case PlayerStatus.Paused, PlayerStatus.Stopped
                btnPlay.Image = My.Resources.play_2
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves both MouseLeave and MouseUp, putting back the normal image for the
    ''' current state.
    ''' </summary>
    Private Sub btnPlay_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.MouseLeave, btnPlay.MouseUp
        Select Case Me.Status
            Case PlayerStatus.Playing
                btnPlay.Image = My.Resources.pauseplay1
            Case PlayerStatus.Paused, PlayerStatus.Stopped
                btnPlay.Image = My.Resources.play_1
        End Select
    End Sub
#End Region

#Region "btnStop"
    Private Sub btnStop_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseDown
        btnStop.Image = My.Resources.stopplay3
    End Sub

    Private Sub btnStop_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.MouseEnter
        btnStop.Image = My.Resources.stopplay2
    End Sub

    Private Sub btnStop_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.MouseLeave
        btnStop.Image = My.Resources.stopplay1
    End Sub

    Private Sub btnStop_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseUp
        btnStop.Image = My.Resources.stopplay1
    End Sub

#End Region

#Region "btnVolume"
    ''' <summary>
    ''' True while sound is on. Each mute toggle flips it, and a volume change forces it back to
    ''' True. _play and the volume button images read it.
    ''' </summary>
    Private hasVolume As Boolean = True
    ''' <summary>
    ''' Mute is toggled on mouse down rather than on click. The image chosen below reflects the
    ''' state after the toggle.
    ''' </summary>
    Private Sub btnVolume_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnVolume.MouseDown
        MediaPlayer.Mplayer.SetMute()
        hasVolume = Not hasVolume
        If hasVolume = False Then
            btnVolume.Image = My.Resources.volume_no_down
        Else
            btnVolume.Image = My.Resources.volume_down
        End If
    End Sub

    Private Sub btnVolume_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolume.MouseEnter
        If hasVolume = False Then
            btnVolume.Image = My.Resources.volume_no_enter
        Else
            btnVolume.Image = My.Resources.volume_enter
        End If
    End Sub

    Private Sub btnVolume_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolume.MouseLeave
        If hasVolume = False Then
            btnVolume.Image = My.Resources.volume_no
        Else
            btnVolume.Image = My.Resources.volume_normal
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Ignored until PrepareMedia has accepted the media.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        If Me._init Then
            PlayVideo()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        If Me._init Then
            StopVideo()
        End If
    End Sub

    ''' <summary>
    ''' Trackbar units are seconds, because its maximum comes from PlayTime divided by 1000. A seek
    ''' while Paused marks the form as Playing.
    ''' </summary>
    Private Sub player_trackbar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles player_trackbar.Scroll
        MediaPlayer.Mplayer.SetSeek(player_trackbar.Value)
        If Status = PlayerStatus.Paused Then Status = PlayerStatus.Playing
    End Sub


    ''' <summary>
    ''' Updates only while Status is Playing. A report of 0 seconds while the player says Stopped is
    ''' taken as the end of the media and runs StopVideo.
    ''' </summary>
    Private Sub MediaPlayer_ShowPlayedTime(ByVal sender As EpisodeDownloader.ctl_player, ByVal time_sec As Integer, ByVal time_str As String) Handles MediaPlayer.ShowPlayedTime
        If Me.Status = PlayerStatus.Playing Then
            lblPlayedTime.Text = String.Format("{0} / {1}", Tools.FormatTimeFromSecondsToHHMMSS(time_sec), Tools.FormatTimeFromSecondsToHHMMSS(player_trackbar.Max))
            player_trackbar.Value = time_sec
            If time_sec = 0 And Me.MediaPlayer.Mplayer.PlayStatus = Zenvitor.Mplayer.MediaStatus.Stopped Then
                StopVideo()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each volume step is 10 on the player's 0–100 scale. The step is saved to Config and reused
    ''' by PrepareMedia.
    ''' </summary>
    Private Sub MyVolume1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyVolume1.Scroll
        MediaPlayer.Mplayer.SetVolume(MyVolume1.Value * 10)

        ' Any volume change clears the form's mute flag and restores the normal volume image.
        hasVolume = True
        btnVolume.Image = My.Resources.volume_normal
        Config.PlayerVolume = MyVolume1.Value
    End Sub

    Private Sub llHalfSize_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llHalfSize.LinkClicked
        ChangeVideoSize(videoSize.Half)
    End Sub

    Private Sub llNormalSize_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llNormalSize.LinkClicked
        ChangeVideoSize(videoSize.Normal)
    End Sub

    Private Sub llDoubleSize_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llDoubleSize.LinkClicked
        ChangeVideoSize(videoSize.Double)
    End Sub

    ''' <summary>
    ''' Cleared at the start of each ProcessCmdKey call and on KeyDown. ProcessCmdKey returns it,
    ''' and True keeps the key from reaching child controls.
    ''' </summary>
    Private bHandled As Boolean = False

    ''' <summary>
    ''' Handles shortcut keys before the focused control sees them. Up and Down step the volume
    ''' within 0 to 10. Right and Left seek 20 seconds when not stopped. Escape leaves full screen
    ''' or closes the form. Digits 1 to 3 pick the scale, M toggles mute and Space plays or pauses.
    ''' On an exception, the error is logged and the function returns its default, False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            bHandled = False
            Select Case keyData
                Case Keys.Up
                    If MyVolume1.Value < 10 Then
                        MyVolume1.Value += 1
                        MyVolume1_Scroll(Nothing, Nothing)
                    End If

                    bHandled = True
                Case Keys.Down
                    If MyVolume1.Value > 0 Then
                        MyVolume1.Value -= 1
                        MyVolume1_Scroll(Nothing, Nothing)
                    End If
                    bHandled = True
                Case Keys.Right
                    If Not Me.Status = PlayerStatus.Stopped Then
                        If player_trackbar.Value < player_trackbar.Max Then
                            ' Example: at 50 seconds, Right seeks the player to 70 and moves the
                            ' trackbar to match.
                            Dim i As Integer = player_trackbar.Value + 20
                            MediaPlayer.Mplayer.SetSeek(i)
                            player_trackbar.Value = i
                        End If
                    End If

                    bHandled = True
                Case Keys.Left
                    If Not Me.Status = PlayerStatus.Stopped Then
                        If player_trackbar.Value > player_trackbar.Min Then
                            Dim i As Integer = player_trackbar.Value - 20
                            MediaPlayer.Mplayer.SetSeek(i)
                            player_trackbar.Value = i
                        End If
                    End If
                    bHandled = True
                Case Keys.Escape
                    If full_mode Then
                        ExitFullScreen()
                    Else
                        ' Close starts the fade-out; FormClosing cancels this first request.
                        Me.Close()
                    End If
                    bHandled = True
                ' The top-row digit and the keypad digit act the same.
                Case Keys.NumPad1, Keys.D1
                    ChangeVideoSize(videoSize.Half)
                    bHandled = True
                Case Keys.NumPad2, Keys.D2
                    ChangeVideoSize(videoSize.Normal)
                    bHandled = True
                Case Keys.NumPad3, Keys.D3
                    ChangeVideoSize(videoSize.Double)
                    bHandled = True
                Case Keys.M
                    ' Reuses the volume button handler, so the mute toggle and the button image
                    ' stay in step.
                    btnVolume_MouseDown(Nothing, Nothing)
                    bHandled = True
                Case Keys.Space
                    If Me._init Then
                        PlayVideo()
                    End If
                    bHandled = True
                ' Enter toggles between full screen and windowed mode.
                Case Keys.Enter
                    If full_mode Then
                        ExitFullScreen()
                    Else
                        EnterFullScreen()
                    End If
            End Select

            Return bHandled
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Clears the flag so a key that reaches KeyDown does not carry a stale handled state.
    ''' </summary>
    Private Sub frmFullPlayer_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        bHandled = False
    End Sub

    ''' <summary>
    ''' The first close request starts the fade-out and is cancelled while Opacity is above the
    ''' step. TimerOpacity keeps lowering Opacity and calls Close again once it is at or below the
    ''' step. That request passes, the download handler is detached and PlayerClosing is raised.
    ''' </summary>
    Private Sub frmFullPlayer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Switching the action also turns a fade-in that is still running into a fade-out.
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True

        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
            If Not Me.ctl_download_item Is Nothing Then
                RemoveHandler Me.ctl_download_item.ReceiveRTMPOutput, AddressOf ReceiveRTMPOutput
            End If
            RaiseEvent PlayerClosing()
        End If

    End Sub

    ''' <summary>
    ''' Keeps the shortcut panel in the bottom-right corner as the window size changes.
    ''' </summary>
    Private Sub frmFullPlayer_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ChangeShortKeyLocation()
    End Sub

    ''' <summary>
    ''' Shows the panel for this session only; the saved preference is unchanged.
    ''' </summary>
    Private Sub btnhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhelp.Click
        Me.PanelShortcutKey.Visible = True
    End Sub

    ''' <summary>
    ''' Re-runs the stream Init, which starts playback once enough of the file has been downloaded.
    ''' </summary>
    Private Sub TimerCheckCanPlay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCheckCanPlay.Tick
        If isRTMPStream Then Init(Me.FullName, True, Me.ChannelName)
    End Sub

    ''' <summary>
    ''' Re-reads the growing file so the trackbar maximum and the total time follow it. Example: a
    ''' PlayTime of "125400" becomes 125 seconds.
    ''' </summary>
    Private Sub TimerGetDuration_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGetDuration.Tick
        MI = New MediaInfoWrapper.MediaInfo(Me.FullName)
        Dim duration As String = MI.General.Item(0).PlayTime
        If Not duration = "" Then
            If IsNumeric(duration) Then
                ' CInt rounds the seconds, and the result is stored back into the same String
                ' variable.
                duration = CInt(duration / 1000)
                player_trackbar.Max = duration

                lblPlayedTime.Text = String.Format("{0} / {1}", Tools.FormatTimeFromSecondsToHHMMSS(player_trackbar.Value), Tools.FormatTimeFromSecondsToHHMMSS(duration))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the file's folder with the file selected.
    ''' </summary>
    Private Sub lblBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBuffer.Click
        Tools.OpenFolderAndSelectedFile(Me.FullName)
    End Sub

    ''' <summary>
    ''' Each wheel event moves the volume by one step, whatever its Delta. A Delta of 0 counts as a
    ''' step down.
    ''' </summary>
    Private Sub frmFullPlayer_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        If e.Delta > 0 Then
            If MyVolume1.Value < 10 Then
                MyVolume1.Value += 1
                MyVolume1_Scroll(Nothing, Nothing)
            End If
        Else
            If MyVolume1.Value > 0 Then
                MyVolume1.Value -= 1
                MyVolume1_Scroll(Nothing, Nothing)
            End If
        End If
    End Sub

#Region "btnCloseLoading Click"
    Private Sub btnCloseLoading_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCloseLoading.MouseDown
        btnCloseLoading.Image = My.Resources.close3
    End Sub

    Private Sub btnCloseLoading_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseLoading.MouseEnter
        btnCloseLoading.Image = My.Resources.close2
    End Sub

    Private Sub btnCloseLoading_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseLoading.MouseLeave
        btnCloseLoading.Image = My.Resources.close1
    End Sub

    Private Sub btnCloseLoading_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCloseLoading.MouseUp
        btnCloseLoading.Image = My.Resources.close1
    End Sub

    ''' <summary>
    ''' Hides only the live-stream progress panel; TimerCheckCanPlay keeps running.
    ''' </summary>
    Private Sub btnCloseLoading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseLoading.Click
        pLivetvProgress.Visible = False
    End Sub
#End Region

    ''' <summary>
    ''' Chooses the direction TimerOpacity fades in. Shown sets Loading and FormClosing sets
    ''' Closing.
    ''' </summary>
    Private Opacity_Action As OpacityAction = OpacityAction.Loading

    Private Sub frmFullPlayer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Limits a maximized window to the working area. EnterFullScreen widens this to the full
        ' screen bounds.
        MaximizedBounds = Screen.PrimaryScreen.WorkingArea
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub

    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                ' When the next step would reach OpacityMax, the timer stops without applying it,
                ' so Opacity stays at its last value below the maximum.
                Dim newValue As Double = Me.Opacity + Func.OpacityStep
                If newValue >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = newValue
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - Func.OpacityStep
                ' Calling Close again re-enters FormClosing, which now lets the close go ahead
                ' because Opacity is at or below the step.
                If Me.Opacity <= Func.OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Saved by EnterFullScreen before maximizing and restored by ExitFullScreen, so leaving full
    ''' screen returns to the windowed size.
    ''' </summary>
    Private size_before_full_screen As New System.Drawing.Size
    ''' <summary>
    ''' Escape and Enter branch on this flag.
    ''' </summary>
    Private full_mode As Boolean = False
    ''' <summary>
    ''' Hides the form while the layout changes (Opacity 0), lets maximizing cover the whole primary
    ''' screen including the taskbar, hides the title and control bars, and makes the player fill
    ''' the form.
    ''' </summary>
    Public Sub EnterFullScreen()
        Me.Opacity = 0

        ' Set before WindowState is changed so the maximize uses the full screen bounds.
        MaximizedBounds = Screen.PrimaryScreen.Bounds

        full_mode = True
        size_before_full_screen = Me.Size
        Me.Padding = New Padding(0)
        MediaPlayer.KeepAspect = True
        MyFormFullPlayer1.Visible = False
        PanelPlayerControl.Visible = False
        MediaPlayer.Dock = DockStyle.Fill
        PanelPlayer.Dock = DockStyle.Fill
        Me.WindowState = FormWindowState.Maximized
        btnhelp.Left = Me.Width - btnhelp.Width - 10

        Me.Opacity = 1
        MyFormFullPlayer1.ChangeWindowState()
    End Sub

    ''' <summary>
    ''' Restores the working-area bounds and the saved size. The panel is re-sized with the same
    ''' constW and constH margins used by ChangeVideoSize.
    ''' </summary>
    Public Sub ExitFullScreen()
        Me.Opacity = 0

        MaximizedBounds = Screen.PrimaryScreen.WorkingArea

        full_mode = False
        MediaPlayer.KeepAspect = True
        Me.Size = size_before_full_screen
        Me.Padding = New Padding(1)
        Me.WindowState = FormWindowState.Normal
        MyFormFullPlayer1.Visible = True
        PanelPlayerControl.Visible = True
        ' The panel is undocked, sized explicitly and anchored on every side so it follows later
        ' resizes. Example: a restored size of 1290x775 gives a 1280x720 panel.
        PanelPlayer.Dock = DockStyle.None
        PanelPlayer.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
        PanelPlayer.Width = Me.Width - constW
        PanelPlayer.Height = Me.Height - constH
        MediaPlayer.LineWidth = 0
        MediaPlayer.Dock = DockStyle.Fill
        btnhelp.Left = Me.Width - btnhelp.Width - 75

        Me.Opacity = 1
        MyFormFullPlayer1.ChangeWindowState()
    End Sub

    ''' <summary>
    ''' The button only enters full screen; Escape or Enter leaves it.
    ''' </summary>
    Private Sub btnFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFull.Click
        EnterFullScreen()
    End Sub

    ''' <summary>
    ''' Closes this player, which fades out first, and passes the file name and the current trackbar
    ''' position in seconds to frmMain.PlayVideo.
    ''' </summary>
    Private Sub MyFormFullPlayer1_Minimize() Handles MyFormFullPlayer1.Minimize
        Me.Close()
        frmMain.PlayVideo(Me.FullName, player_trackbar.Value)
    End Sub
End Class
