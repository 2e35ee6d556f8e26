' Embeds a small preview player that loads a media file's info, shows its name, size and length,
' and drives the embedded MediaPlayer's Mplayer through play, pause, seek, volume and stop. Each
' Init overload fills MI, either directly or through Init(FileName), and then runs PrepareMedia.
' PrepareMedia checks the file type, resets the effect, subtitle, audio and crop settings and sets
' _init, and the Play and Stop buttons act only after that. PlayVideo uses the shared Status field
' as a small state machine: from Stopped it builds the Mplayer arguments and starts fresh, from
' Playing it pauses, and from Paused it resumes. Progress events from MediaPlayer move the
' trackbar and detect the end of playback, and the full-size button hands the current file and
' position to frmFullPlayer.
Imports System.IO
Imports EpisodeDownloader.Zenvitor
Imports MediaInfoWrapper

Public Class ctl_media_player

#Region "Properties"
    Public Property MI As MediaInfoWrapper.MediaInfo = Nothing
    Public Property MediaType As Mplayer.MediaFileType = Mplayer.MediaFileType.Invalid
    ''' <summary>
    ''' This is the control's own record of playback, kept apart from Mplayer.PlayStatus. PlayVideo,
    ''' StopVideo, the button image handlers and the progress handler all branch on it.
    ''' </summary>
    Public Property Status As PlayerStatus = PlayerStatus.Stopped

    ''' <summary>
    ''' Reads and writes the volume slider directly. The player receives ten times this value, so a
    ''' slider value of 5 is sent as 50.
    ''' </summary>
    Public Property Volume As Integer
        Get

            Return Me.MyVolume1.Value
        End Get
        Set(value As Integer)
            Me.MyVolume1.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Only PrepareMedia sets this, and only for a file whose type is not Invalid. The Play and
    ''' Stop click handlers do nothing until then.
    ''' </summary>
    Private _init As Boolean = False
    Private _effect_info As EffectInfo = Nothing
    Private _subtitle_info As SubtitleInfo = Nothing
    Private _audio_info As AudioInfo = Nothing
    Private _crop_info As CropInfo = Nothing
    Private _image As Image = Nothing
    ''' <summary>
    ''' Mute flag toggled by the volume button. A fresh start in _play re-applies it with SetMute,
    ''' and moving the volume slider sets it back to True.
    ''' </summary>
    Private hasVolume As Boolean = True

#End Region

    Public Sub Init(MediaInfo As MediaInfoWrapper.MediaInfo, Image As Image)
        ' Selecting another row during playback changes nothing (see PrepareMedia).
        If Status <> PlayerStatus.Stopped Then Exit Sub
        MI = MediaInfo
        _image = Image
        PrepareMedia()
    End Sub

    Public Sub Init(FileName As String)
        MI = New MediaInfoWrapper.MediaInfo(FileName)
        PrepareMedia()
    End Sub

    Public Sub Init(FileName As String, EffectInfo As EffectInfo, SubtitleInfo As SubtitleInfo, AudioInfo As AudioInfo, CropInfo As CropInfo)
        ' PrepareMedia replaces the four info objects with new defaults, so the passed-in ones must
        ' be assigned after this call or they would be lost.
        Init(FileName)
        _effect_info = EffectInfo
        _subtitle_info = SubtitleInfo
        _audio_info = AudioInfo
        _crop_info = CropInfo
    End Sub

    Private Sub PrepareMedia()
        If Status = PlayerStatus.Stopped Then
            ' Only the first General track is read, here and for the size and play time below.
            Dim fn As String = Path.GetFileName(Me.MI.General(0).CompleteName)
            lblTitle.Text = fn
            Me.MediaType = CheckMediaFileType(MI)
            ' An Invalid type leaves _init and the buttons unchanged, so after the error box the
            ' control still cannot play.
            If Me.MediaType = Mplayer.MediaFileType.Invalid Then
                MsgBox.Show(Lang.commFileIncorrect.Replace("[#FileName#]", fn), MsgboxType.Critical, False, False)
            Else
                ' Falls back to the bundled background whenever _image is Nothing.
                If Not _image Is Nothing Then picAD.Image = _image Else picAD.Image = My.Resources.playerbg
                Dim fs As String = MI.General(0).FileSize
                ' PlayTime is in milliseconds, so 125000 becomes 125 seconds. That is shown as the
                ' total length next to a zero elapsed time.
                Dim t As String = MI.General(0).PlayTime / 1000
                lblFileSize.Text = String.Format("{0}: {1}", Lang.commSize, FormatSizeFromByte(CDbl(fs), 2))
                lblPlayedTime.Text = String.Format("00:00:00 / {0}", FormatTimeFromSecondsToHHMMSS(CLng(t)))
                _effect_info = New EffectInfo()
                _subtitle_info = New SubtitleInfo()
                _audio_info = New AudioInfo()
                _crop_info = New CropInfo()
                lblFileSize.Visible = True
                btnPlay.Enabled = True
                btnFull.Enabled = True
                _init = True
            End If
        End If
    End Sub

    Public Sub PlayVideo()
        Select Case Status
            Case Is = PlayerStatus.Stopped
                MediaPlayer.MediaInfo = MI
                MediaPlayer.MediaType = Me.MediaType
                With MediaPlayer.Mplayer
                    ' The arguments come from the current MI and the four info objects on every
                    ' start from Stopped. Changes to those objects therefore take effect only at
                    ' the next fresh start.
                    .CreatMplayerArguments(MI, _effect_info, _subtitle_info, _audio_info, _crop_info, False, Me.MyVolume1.Value * 10)
                End With
                ' Trackbar units are whole seconds, matching the time_sec values that
                ' ShowPlayedTime writes into it; a PlayTime of 125000 ms gives a Max of 125.
                player_trackbar.Max = CInt(MI.General(0).PlayTime / 1000)
                btnPlay.Enabled = True
                lblPlayedTime.Text = String.Format("{0} / {1}", FormatTimeFromSecondsToHHMMSS(0), FormatTimeFromSecondsToHHMMSS(player_trackbar.Max))
                _play()
            Case Is = PlayerStatus.Playing
                _pause()
            Case Is = PlayerStatus.Paused
                _play()
        End Select
    End Sub

    Public Sub StopVideo()
        ' Does nothing when already stopped, so both the Stop button and the end-of-media check
        ' can call it without extra checks.
        If Status <> PlayerStatus.Stopped Then
            Status = PlayerStatus.Stopped
            MediaPlayer.Mplayer.Stop()
            player_trackbar.Value = 0
            player_trackbar.Enabled = False
            btnStop.Enabled = False
            btnPlay.Enabled = True
            picAD.Visible = True
            btnPlay.Image = My.Resources.play_1
        End If
    End Sub

    ''' <summary>
    ''' Returns the display to its empty look and disables Play and Full. MI, Status and _init are
    ''' left as they are.
    ''' </summary>
    Public Sub Reset()
        picAD.Image = My.Resources.playerbg
        picAD.Visible = True
        btnPlay.Enabled = False
        lblTitle.Text = ""
        lblFileSize.Visible = False
        lblPlayedTime.Text = ""
        btnFull.Enabled = False
    End Sub

    Private Sub _play()
        With MediaPlayer.Mplayer
            ' The same Mplayer.Pause call pauses in _pause and resumes here. This branch therefore
            ' relies on Mplayer reporting Paused to tell a resume from a fresh start.
            If .PlayStatus = Mplayer.MediaStatus.Paused Then
                .Pause()
                Status = PlayerStatus.Playing
                btnPlay.Image = My.Resources.play_1
            Else
                ' Before a fresh start the embedded player gets an empty CropInfo with crop
                ' display off. The crop settings for playback travel in the arguments built by
                ' PlayVideo.
                MediaPlayer.cInfo = New CropInfo
                MediaPlayer.ShowCrop = False
                MediaPlayer.Init()
                .Play()
                picAD.Visible = False
                Status = PlayerStatus.Playing
                player_trackbar.Enabled = True
                btnStop.Enabled = True
                btnFull.Enabled = True
                btnVolume.Enabled = True
                MyVolume1.Enabled = True
                btnPlay.Image = My.Resources.pauseplay1
                ' A mute chosen while stopped is applied only now, because the volume button skips
                ' SetMute when nothing is loaded in Mplayer.
                If Not hasVolume Then MediaPlayer.Mplayer.SetMute()
            End If
        End With
    End Sub

    Private Sub _pause()
        If Status = PlayerStatus.Playing Then
            MediaPlayer.Mplayer.Pause()
            Status = PlayerStatus.Paused
        End If
    End Sub

    ''' <summary>
    ''' Positions this player by a value in trackbar units (seconds). The scroll handler is called
    ''' with Nothing arguments because it does not use them.
    ''' </summary>
    Public Sub SeekTo(value As Integer)
        player_trackbar.Value = value
        player_trackbar_Scroll(Nothing, Nothing)
    End Sub

#Region "Events"
    Private Sub btnPlay_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseDown
        ' Playing and Stopped share the play_N images and Paused uses pauseplay_N. Across these
        ' handlers 3 is the pressed look, 2 the hover look and 1 the normal look.
        Select Case Status
            Case Is = PlayerStatus.Playing, PlayerStatus.Stopped
                btnPlay.Image = My.Resources.play_3
            Case Is = PlayerStatus.Paused
                btnPlay.Image = My.Resources.pauseplay3
        End Select
    End Sub

    Private Sub btnPlay_MouseEnter(sender As Object, e As System.EventArgs) Handles btnPlay.MouseEnter
        Select Case Status
            Case Is = PlayerStatus.Paused
                btnPlay.Image = My.Resources.pauseplay2
            Case Is = PlayerStatus.Playing, PlayerStatus.Stopped
                btnPlay.Image = My.Resources.play_2
        End Select
    End Sub

    Private Sub btnPlay_MouseLeave(sender As Object, e As System.EventArgs) Handles btnPlay.MouseLeave, btnPlay.MouseUp
        Select Case Status
            Case Is = PlayerStatus.Paused
                btnPlay.Image = My.Resources.pauseplay1
            Case Is = PlayerStatus.Playing, PlayerStatus.Stopped
                btnPlay.Image = My.Resources.play_1
        End Select
    End Sub

    Private Sub btnFull_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFull.MouseDown
        btnFull.Image = My.Resources.fullscreen_3
    End Sub

    Private Sub btnFull_MouseEnter(sender As Object, e As System.EventArgs) Handles btnFull.MouseEnter
        btnFull.Image = My.Resources.fullscreen_2
        ToolTip1.SetToolTip(btnFull, Lang.btnLargePlayer)
    End Sub

    Private Sub btnFull_MouseLeave(sender As Object, e As System.EventArgs) Handles btnFull.MouseLeave
        btnFull.Image = My.Resources.fullscreen_1
    End Sub

    Private Sub btnFull_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFull.MouseUp
        btnFull.Image = My.Resources.fullscreen_1
    End Sub

    Private Sub btnStop_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseDown
        btnStop.Image = My.Resources.stopplay3
    End Sub

    Private Sub btnStop_MouseEnter(sender As Object, e As System.EventArgs) Handles btnStop.MouseEnter
        btnStop.Image = My.Resources.stopplay2
    End Sub

    Private Sub btnStop_MouseLeave(sender As Object, e As System.EventArgs) Handles btnStop.MouseLeave
        btnStop.Image = My.Resources.stopplay1
    End Sub

    Private Sub btnStop_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseUp
        btnStop.Image = My.Resources.stopplay1
    End Sub

    ''' <summary>
    ''' The volume image follows the same numbering, with separate volume_no images for the muted
    ''' state.
    ''' </summary>
    Private Sub btnVolume_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnVolume.MouseDown
        ' A paused player is muted too (the command keeps it paused), so resume plays it as shown.
        If Status <> PlayerStatus.Stopped Then MediaPlayer.Mplayer.SetMute()
        hasVolume = Not hasVolume
        If Not hasVolume Then
            btnVolume.Image = My.Resources.volume_no_down
        Else
            btnVolume.Image = My.Resources.volume_down
        End If
    End Sub

    Private Sub btnVolume_MouseEnter(sender As Object, e As System.EventArgs) Handles btnVolume.MouseEnter
        If Not hasVolume Then
            btnVolume.Image = My.Resources.volume_no_enter
        Else
            btnVolume.Image = My.Resources.volume_enter
        End If
    End Sub

    Private Sub btnVolume_MouseLeave(sender As Object, e As System.EventArgs) Handles btnVolume.MouseLeave
        If Not hasVolume Then
            btnVolume.Image = My.Resources.volume_no
        Else
            btnVolume.Image = My.Resources.volume_normal
        End If
    End Sub

    Private Sub btnPlay_Click(sender As System.Object, e As System.EventArgs) Handles btnPlay.Click
        ' Clicks before a valid file has been prepared are ignored, since MI and MediaType would
        ' not be usable yet.
        If _init Then PlayVideo()
    End Sub

    Private Sub btnStop_Click(sender As System.Object, e As System.EventArgs) Handles btnStop.Click
        If _init Then StopVideo()
    End Sub

    Private Sub ctl_media_player_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Reset()
    End Sub

    ''' <summary>
    ''' Seeking while paused marks Status as Playing, so the next Play click goes to _pause instead
    ''' of resuming.
    ''' </summary>
    Private Sub player_trackbar_Scroll(sender As System.Object, e As System.EventArgs) Handles player_trackbar.Scroll
        MediaPlayer.Mplayer.SetSeek(player_trackbar.Value)
        If Status = PlayerStatus.Paused Then Status = PlayerStatus.Playing
    End Sub

    Private Sub MediaPlayer_ShowPlayedTime(sender As ctl_player, time_sec As Integer, time_str As String) Handles MediaPlayer.ShowPlayedTime
        ' Updates only while Playing, so while paused the label and trackbar stay put.
        If Status = PlayerStatus.Playing Then
            lblPlayedTime.Text = String.Format("{0} / {1}", FormatTimeFromSecondsToHHMMSS(time_sec), FormatTimeFromSecondsToHHMMSS(player_trackbar.Max))
            player_trackbar.Value = time_sec
            ' End of media is recognised when the reported time is 0 and Mplayer says Stopped.
            ' StopVideo then resets the trackbar and buttons.
            If time_sec = 0 And MediaPlayer.Mplayer.PlayStatus = Mplayer.MediaStatus.Stopped Then StopVideo()
        End If
    End Sub

    Private Sub MyVolume1_Scroll(sender As Object, e As System.EventArgs) Handles MyVolume1.Scroll
        ' Slider changes reach Mplayer only while playing or paused. While stopped, the value is
        ' picked up at the next start through CreatMplayerArguments.
        If Status <> PlayerStatus.Stopped Then
            MediaPlayer.Mplayer.SetVolume(Me.MyVolume1.Value * 10)
        End If
        ' Moving the slider counts as turning sound back on for the button image, and the chosen
        ' value is stored in Config.PlayerVolume.
        hasVolume = True
        btnVolume.Image = My.Resources.volume_normal
        Config.PlayerVolume = Me.MyVolume1.Value
    End Sub

    Private Sub btnFull_Click(sender As System.Object, e As System.EventArgs) Handles btnFull.Click
        With frmFullPlayer
            .Init(MI, _image)
            .PlayVideo()
            With player_trackbar
                ' A position of exactly Min or Max is not passed on, so in that case the full
                ' player keeps its own start position.
                If .Value < .Max And .Value > .Min Then
                    ' The trackbar must be read before StopVideo below resets it to 0; moving
                    ' StopVideo above this line would lose the position.
                    frmFullPlayer.SeekTo(player_trackbar.Value)
                End If
            End With
            .Owner = frmMain
            .Show()
            ' Stopping the preview after the full player is shown leaves only one player running,
            ' and this control returns to its Stopped state.
            StopVideo()
        End With
    End Sub

#End Region
End Class
