''' <summary>
''' A user control that plays one video through UC_VideoPlayer1 and draws its own play/pause, stop,
''' mute, seek and full-screen buttons. LoadVideo must run first: it reads width, height and length
''' through MediaInfo, sizes the seek bar and stores _fileName, which the play and full-screen
''' handlers check before doing anything. The flags _playing, _isStop and hasVolume are shared by
''' all handlers. The mouse handlers pick each button's image from these flags, and the player's
''' TimePositionChange event moves the seek bar and resets the flags when position 0 is reported.
''' </summary>
Public Class myPlayer
    ''' <summary>
    ''' Empty means no video has been loaded; btnPlay_Click and btnFull_Click return early while it
    ''' is empty.
    ''' </summary>
    Dim _fileName As String = ""
    ''' <summary>
    ''' True while playback runs. It chooses between the pause and play image sets and decides
    ''' whether a click pauses or plays.
    ''' </summary>
    Dim _playing As Boolean = False

    ''' <summary>
    ''' Length from MetaData, treated as seconds: it is formatted by FormatTimeFromSecondsToHHMMSS
    ''' and becomes the seek bar maximum.
    ''' </summary>
    Private _duration As Integer = 0

    Dim _VideoResolution As String
    Dim _VideoDuration As String
    ''' <summary>
    ''' True before any load and again once the player reports position 0. A seek switches the
    ''' button to pause only while this is False.
    ''' </summary>
    Dim _isStop As Boolean = True
    Private _videoWidth, _videoHeight As Integer

#Region " Properties "
    ''' <summary>
    ''' Image suffixes follow one pattern on every button: 1 for normal and after release, 2 for
    ''' hover, 3 for pressed. _playing chooses the pause or play family.
    ''' </summary>
    Private Sub btnPlay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseDown
        If _playing Then
            btnPlay.Image = My.Resources.pauseplay3
        Else
            btnPlay.Image = My.Resources.play_3
        End If
    End Sub

    Private Sub btnPlay_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlay.MouseEnter
        If _playing Then
            btnPlay.Image = My.Resources.pauseplay2
        Else
            btnPlay.Image = My.Resources.play_2
        End If
    End Sub
    Private Sub btnPlay_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlay.MouseLeave
        If _playing Then
            btnPlay.Image = My.Resources.pauseplay1
        Else
            btnPlay.Image = My.Resources.play_1
        End If
    End Sub
    Private Sub btnPlay_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPlay.MouseUp
        If _playing Then
            btnPlay.Image = My.Resources.pauseplay1
        Else
            btnPlay.Image = My.Resources.play_1
        End If
    End Sub
    Private Sub btnFull_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFull.MouseDown
        btnFull.Image = My.Resources.fullscreen_3
    End Sub
    Private Sub btnFull_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFull.MouseEnter
        btnFull.Image = My.Resources.fullscreen_2
    End Sub
    Private Sub btnFull_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFull.MouseLeave
        btnFull.Image = My.Resources.fullscreen_1
    End Sub
    Private Sub btnFull_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFull.MouseUp
        btnFull.Image = My.Resources.fullscreen_1
    End Sub

    ''' <summary>
    ''' LoadVideo writes this as width, "x", height, so 1280 by 720 gives "1280x720".
    ''' </summary>
    Public Property VideoResolution() As String
        Get
            Return _VideoResolution
        End Get
        Set(ByVal value As String)
            _VideoResolution = value
        End Set
    End Property

    Public Property VideoDuration() As String
        Get
            Return _VideoDuration
        End Get
        Set(ByVal value As String)
            _VideoDuration = value
        End Set
    End Property

#End Region

    Public Sub LoadVideo(ByVal fileName As String)
        ' On any exception the play state is reset to stopped and the exception is passed on to
        ' the caller.
        Try
            ' _playing is set True and the pause image shown before the metadata is read. This is
            ' why the Catch block has to undo both.
            UC_VideoPlayer1.Stop()
            btnPlay.Image = My.Resources.pauseplay1
            _playing = True
            btnVolume.Enabled = True
            Dim mediaInfoReader As New MediaInfo(fileName)
            Dim m As MetaData = mediaInfoReader.GetMediaInfo
            _duration = m.Duration

            _videoWidth = m.Width
            _videoHeight = m.Height

            VideoResolution = _videoWidth & "x" & _videoHeight

            VideoDuration = FormatTimeFromSecondsToHHMMSS(_duration)

            ' The bar runs from 0 to _duration, the same units the seek handler writes to
            ' TimePosition.
            MyTrackBar1.Value = 0
            MyTrackBar1.Max = _duration
            With UC_VideoPlayer1
                ' Both dimensions must be positive. A file reporting 0 for either one skips the
                ' aspect resize and leaves full screen disabled.
                If _videoWidth > 0 And _videoHeight > 0 Then
                    .ResizeVideoAspect(_videoWidth, _videoHeight)
                    btnFull.Enabled = True
                Else
                    btnFull.Enabled = False
                End If

                ' Stored only after the metadata read succeeds, so a failed load keeps the
                ' previous name.
                _fileName = fileName

                .FileName = _fileName
                .Length = _duration
                PictureBox1.Visible = False
            End With
            _isStop = False
        Catch ex As Exception
            _playing = False
            btnPlay.Image = My.Resources.play_1
            btnVolume.Enabled = False
            Throw
        End Try
    End Sub
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Try
            ' Does nothing until LoadVideo has stored a file name.
            If _fileName = "" Then
                Exit Sub
            End If
            With UC_VideoPlayer1

                ' Toggles state. The volume button is disabled while paused and enabled again on
                ' play.
                If _playing Then
                    .Pause()
                    btnPlay.Image = My.Resources.play_1
                    _playing = False
                    btnVolume.Enabled = False
                Else
                    .Play()
                    PictureBox1.Visible = False
                    btnPlay.Image = My.Resources.pauseplay1
                    _playing = True
                    btnVolume.Enabled = True
                End If

                ' Any play or pause clears the stopped flag, so a later seek treats the video as
                ' active.
                _isStop = False
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MyVolume1_myScroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyVolume1.Scroll
        ' The slider value is scaled by 10, so the value 10 set in myPlayer_Load maps to volume
        ' 100. Moving the slider also resets the mute icon and flag to the unmuted state.
        UC_VideoPlayer1.Volume = MyVolume1.Value * 10
        hasVolume = True
        btnVolume.Image = My.Resources.volume_3
    End Sub

    ''' <summary>
    ''' False means muted. It chooses between the muted (volume_4) and normal (volume_1) images on
    ''' hover exit and release.
    ''' </summary>
    Dim hasVolume As Boolean = True

    ''' <summary>
    ''' Mute toggles on mouse press, not on click, and the icon is swapped in the same step.
    ''' </summary>
    Private Sub btnVolume_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnVolume.MouseDown
        If Not hasVolume Then
            btnVolume.Image = My.Resources.volume_3
            hasVolume = True
            UC_VideoPlayer1.Mute = False
        Else
            btnVolume.Image = My.Resources.volume_4
            hasVolume = False
            UC_VideoPlayer1.Mute = True
        End If

    End Sub

    Private Sub btnVolume_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVolume.MouseEnter
        btnVolume.Image = My.Resources.volume_2
    End Sub

    Private Sub btnVolume_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVolume.MouseLeave
        If Not hasVolume Then
            btnVolume.Image = My.Resources.volume_4
        Else
            btnVolume.Image = My.Resources.volume_1
        End If
    End Sub

    Private Sub btnVolume_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnVolume.MouseUp
        If Not hasVolume Then
            btnVolume.Image = My.Resources.volume_4
        Else
            btnVolume.Image = My.Resources.volume_1
        End If

    End Sub

    Private Sub btnFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFull.Click
        Try
            ' The Reg.Registered check comes before the file check, so with the flag False the notice
            ' shows even when no file is loaded.
            If Not Reg.Registered Then
                frmFullPlayerUnRegLimt.ShowDialog()
                Exit Sub
            End If
            If _fileName = "" Then
                Exit Sub
            End If
            ' A running embedded playback is stopped, so only the full-screen window plays.
            With UC_VideoPlayer1

                If _playing Then
                    StopPlay()
                    btnPlay.Image = My.Resources.play_1
                    _playing = False
                End If

            End With
        Catch ex As Exception

        End Try

        ' The full-screen form gets the same file and starts playing it.
        With frmFullPlayer
            .Init(Me._fileName)
            .PlayVideo()
            .Show()
        End With


    End Sub

    Private Sub myPlayer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The initial slider position uses the same scale as MyVolume1_myScroll.
        MyVolume1.Value = 10
        UC_VideoPlayer1.USE_3D_DRIVER = True
    End Sub

    Private Sub MyTrackBar1_myScroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyTrackBar1.myScroll
        With UC_VideoPlayer1
            .TimePosition = MyTrackBar1.Value
        End With

        ' Seeking while paused, but not stopped, only switches the button to its pause image and
        ' sets _playing. No Play call is made here.
        If Not _playing And Not _isStop Then
            btnPlay.Image = My.Resources.pauseplay1
            _playing = True
            _isStop = False
        End If
    End Sub

    ''' <summary>
    ''' Also used by btnFull_Click. It rewinds the seek bar, shows PictureBox1 over the video,
    ''' disables the volume button and resets the mute flag and icon to unmuted.
    ''' </summary>
    Public Sub StopPlay()
        UC_VideoPlayer1.Stop()
        _playing = False
        btnPlay.Image = My.Resources.play_1
        PictureBox1.Visible = True
        MyTrackBar1.Value = 0
        btnVolume.Enabled = False
        hasVolume = True
        btnVolume.Image = My.Resources.volume_3
    End Sub

    ''' <summary>
    ''' The player reports its position in seconds, and the seek bar follows it. Position 0 is taken
    ''' as stopped: the flags reset, the play image returns and PictureBox1 is shown again.
    ''' </summary>
    Private Sub UC_VideoPlayer1_TimePositionChange(ByVal Seconds As Integer) Handles UC_VideoPlayer1.TimePositionChange
        MyTrackBar1.Value = Seconds
        If Seconds = 0 Then
            _isStop = True
            _playing = False
            btnPlay.Image = My.Resources.play_1
            PictureBox1.Visible = True
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        StopPlay()
    End Sub

    Private Sub btnStop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStop.MouseDown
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
End Class
