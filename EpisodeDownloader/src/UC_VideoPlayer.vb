''' <summary>
''' User control that hosts an external player object inside PanelPlayer, forwards playback, track,
''' subtitle and picture commands to it, and overlays a draggable crop rectangle. The play position
''' is not read from the player: Timer1 counts it up by one per tick until it reaches Length, and
''' raises TimePositionChange. Setting Video_Width and Video_Height fits PanelPlayer inside PanelBG,
''' which sets the video-pixels-per-panel-pixel ratios. The crop properties and the Re_Size handler
''' use those ratios to convert between video pixels and overlay pixels. Most commands act only
''' while the player process is running, so Play must come first.
''' </summary>
Public Class UC_VideoPlayer
    Event TimePositionChange(ByVal Seconds As Integer)
    Event CropChanged(ByVal left As Integer, ByVal top As Integer, ByVal w As Integer, ByVal h As Integer)

    Private _mediaType As MediaType = MediaType.video_audio

    Private _fileName As String

    Private _mp As Zenvitor.Mplayer = Nothing
    Private _volume As Double = 100
    Private _showCrop As Boolean = False

    Private _length As Long = 0, _played_length As Long = 0

    Private _sub As Zenvitor.SubtitleInfo = Nothing
    Private _audio As Zenvitor.AudioInfo = Nothing

    Private _effect As Zenvitor.EffectInfo = Nothing

    Private _width As Integer = 0, _height As Integer = 0
    Private _sub_scal As Double = 5, _sub_pos As Double = 100, _sub_delay As Double = 0
    Private _video_brightness As Integer = 0, _video_contrast As Integer = 0, _video_saturation As Integer = 0

    Private _show_player_background As Boolean = False
    ''' <summary>
    ''' Reflects the arguments that Play builds through CreatMplayerArguments.
    ''' </summary>
    Public ReadOnly Property MplayerArgs() As String
        Get
            Return _mp.Arguments
        End Get
    End Property
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _mp = New Zenvitor.Mplayer(PanelPlayer)

        UC_ResizeControl_Crop.Visible = False

    End Sub
    ''' <summary>
    ''' Only read by USE_3D_DRIVER within this class.
    ''' </summary>
    Private use_vo_3d As Boolean = False
    Private mplayer_args As String

    Public Property USE_3D_DRIVER() As Boolean
        Get
            Return use_vo_3d
        End Get
        Set(ByVal value As Boolean)
            use_vo_3d = value
        End Set
    End Property

    Public Property Show_Player_Background() As Boolean
        Get
            Return _show_player_background
        End Get
        Set(ByVal value As Boolean)
            _show_player_background = value
            ' When off, the surrounding panel takes PanelPlayer's colour, so the letterbox area
            ' around the video does not stand out.
            If _show_player_background Then
                PanelBG.BackColor = Color.FromArgb(64, 64, 64)
            Else
                PanelBG.BackColor = PanelPlayer.BackColor
            End If
        End Set
    End Property
    Public Property ShowCrop() As Boolean
        Get
            Return _showCrop
        End Get
        Set(ByVal value As Boolean)
            _showCrop = value
            ' Only visibility and background change here. The overlay's size and position come
            ' from ResizeVideoAspect and the crop properties.
            If _showCrop Then
                UC_ResizeControl_Crop.Visible = True

                PanelBG.BackColor = Color.Green
            Else
                UC_ResizeControl_Crop.Visible = False
                PanelBG.BackColor = Color.FromArgb(1, 1, 1)
            End If
        End Set
    End Property
    Public Property FileName() As String
        Get
            Return _fileName
        End Get
        Set(ByVal value As String)
            _fileName = value
        End Set
    End Property
    Public Property Length() As Long
        Get
            Return _length
        End Get
        Set(ByVal value As Long)
            _length = value
        End Set
    End Property
    Public Property MeidaType() As MediaType
        Get
            Return _mediaType
        End Get
        Set(ByVal value As MediaType)
            _mediaType = value

            ' The picture is centred using PanelPlayer's size at the time of assignment. It is not
            ' recentred if the panel resizes later.
            If _mediaType = MediaType.audio_only Then
                With picAudioType
                    .Visible = True
                    .Left = (PanelPlayer.Width - .Width) / 2
                    .Top = (PanelPlayer.Height - .Height) / 2
                End With

            Else
                picAudioType.Visible = False
            End If

        End Set
    End Property
    Public Property CurrentImage() As Zenvitor.EffectInfo
        Get
            Return _effect
        End Get
        Set(ByVal value As Zenvitor.EffectInfo)
            _effect = value

        End Set
    End Property
    Public Property CurrentAudio() As Zenvitor.AudioInfo
        Get
            Return _audio
        End Get
        Set(ByVal value As Zenvitor.AudioInfo)
            _audio = value
        End Set
    End Property
    Public Property CurrentSubtitle() As Zenvitor.SubtitleInfo
        Get
            Return _sub
        End Get
        Set(ByVal value As Zenvitor.SubtitleInfo)
            _sub = value
        End Set
    End Property

    Public Property TimePosition() As Double
        Get
            ' Returns the timer-counted value, not a position queried from the player. When the
            ' player has exited, the default 0 is returned.
            If Not _mp.HasExited Then
                Return _played_length
            End If
        End Get
        Set(ByVal value As Double)
            If Not _mp.HasExited Then
                ' After seeking, the local counter jumps to the same value, and the timer restarts
                ' so counting continues from there.
                _mp.SetSeek(value)
                _played_length = value
                Timer1.Enabled = True
            End If
        End Set
    End Property
    Public Property Volume() As Double
        Get
            Return _volume
        End Get
        Set(ByVal value As Double)
            ' Stored even with no running player, so the next fresh Play passes it into the player
            ' arguments.
            _volume = value
            If _mp IsNot Nothing AndAlso Not _mp.HasExited Then
                _mp.SetVolume(value)
            End If
        End Set
    End Property
    Public Property Mute() As Boolean
        Get
            If _mp IsNot Nothing AndAlso Not _mp.HasExited Then
                Return _mp.isMute
            End If
        End Get
        Set(ByVal value As Boolean)
            If _mp IsNot Nothing AndAlso Not _mp.HasExited Then
                _mp.SetMute()
            End If
        End Set
    End Property
    Public Property Video_Width() As Integer
        Get
            Return _width
        End Get
        Set(ByVal value As Integer)
            _width = value

            ' Resizing waits until both dimensions are positive, so width and height can be set in
            ' either order.
            If Video_Height > 0 Then
                ResizeVideoAspect(_width, _height)
            End If
        End Set
    End Property
    Public Property Video_Height() As Integer
        Get
            Return _height
        End Get
        Set(ByVal value As Integer)
            _height = value

            If Video_Width > 0 Then
                ResizeVideoAspect(_width, _height)
            End If
        End Set
    End Property


    Public Sub AudioIDSelect(ByVal AudioID As Short)

        ' The chosen ID is sent only to a running player and is not stored, so a later fresh Play
        ' does not carry it.
        If Not _mp.HasExited Then
            _mp.SetAudioID(AudioID)
        End If
    End Sub
    Public Sub SubtitleIDSelect(ByVal SubtitleID As Short)

        If Not _mp.HasExited Then
            _mp.SetSubtitleID(SubtitleID)
        End If
    End Sub
    Public Sub SubtitleLoad(ByVal sub_file_name As String)
        If Not _mp.HasExited Then
            _mp.LoadSubtitle(sub_file_name)
        End If
    End Sub
    Public Property Sub_Scale() As Double
        Get
            Return _sub_scal
        End Get
        Set(ByVal value As Double)
            ' Ignored entirely while no player is running.
            If Not _mp.HasExited Then
                ' The value is a step, not an absolute setting. It is added to the stored total,
                ' and the same step is sent to the player. Assigning 1 twice from the default 5
                ' leaves Sub_Scale at 7.
                _sub_scal += value
                _mp.SubtitleSize(value)
            End If
        End Set
    End Property
    Public Property Sub_Pos() As Integer
        Get
            Return _sub_pos
        End Get
        Set(ByVal value As Integer)
            If Not _mp.HasExited Then
                ' Same step semantics as Sub_Scale. The stored total starts at 100.
                _sub_pos += value
                _mp.SubtitlePosition(value)
            End If
        End Set
    End Property
    Public Property Sub_Delay() As Double
        Get
            Return _sub_delay
        End Get
        Set(ByVal value As Double)
            If Not _mp.HasExited Then
                ' Same step semantics. The stored delay starts at 0 and accumulates each step.
                _sub_delay += value
                _mp.SubtitleDelay(value)
            End If
        End Set
    End Property
    Public Property Video_Brightness() As Integer
        Get
            Return _video_brightness
        End Get
        Set(ByVal value As Integer)
            If Not _mp.HasExited Then
                ' Brightness, contrast and saturation all accumulate steps from 0 in the same way.
                _video_brightness += value
                _mp.SetImageBrightness(value)
            End If
        End Set
    End Property
    Public Property Video_Contrast() As Integer
        Get
            Return _video_contrast
        End Get
        Set(ByVal value As Integer)
            If Not _mp.HasExited Then
                _video_contrast += value
                _mp.SetImageContrast(value)
            End If
        End Set
    End Property
    Public Property Video_Saturation() As Integer
        Get
            Return _video_saturation
        End Get
        Set(ByVal value As Integer)
            If Not _mp.HasExited Then
                _video_saturation += value
                _mp.SetImageSaturation(value)
            End If
        End Set
    End Property

    Public Sub Play()
        ' A running player is paused and resumed by the same Pause call, so Play here resumes
        ' playback.
        If Not _mp.HasExited Then
            _mp.Pause()
            Timer1.Enabled = True
        Else
            ' A fresh start resets the counter and builds arguments from the file's media info
            ' plus the current effect, subtitle, audio and volume. These must be set before
            ' calling Play.
            _played_length = 0
            _mp.CreatMplayerArguments(New MediaInfoWrapper.MediaInfo(_fileName), _effect, _sub, _audio, Nothing, False, _volume)
            _mp.Play()
            Timer1.Enabled = True
        End If
    End Sub

    Public Sub Pause()
        If Not _mp.HasExited Then
            _mp.Pause()
            ' Stopping the timer freezes the counted position, which keeps it roughly in step with
            ' the paused player.
            Timer1.Enabled = False
        End If

    End Sub
    Public Sub [Stop]()
        If Not _mp.HasExited Then
            _mp.Stop()
        End If
        ' Runs even if the player had already exited, so listeners always see position 0 after
        ' Stop.
        Timer1.Enabled = False

        _played_length = 0
        RaiseEvent TimePositionChange(0)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' One tick adds one to the position. Length must be set in the same unit by the caller.
        ' With Length 0, the first tick reports 0 and stops the timer.
        If _played_length < _length Then
            _played_length += 1

            RaiseEvent TimePositionChange(_played_length)
        Else
            RaiseEvent TimePositionChange(0)
            Timer1.Enabled = False
        End If

    End Sub

    Public Sub ResizeVideoAspect(ByVal width As Integer, ByVal height As Integer)
        Dim p_width As Integer = PanelBG.Width
        Dim p_height As Integer = PanelBG.Height

        Dim video_width As Integer = width
        Dim video_height As Integer = height

        Dim percent As Double = 1

        ' Fits the video inside PanelBG while keeping its aspect ratio. Larger video is divided by
        ' a growing factor in 0.01 steps. For example, 1920x1080 in a 640x360 panel stops near a
        ' factor of 3, giving 640x360.
        If width > p_width Or height > p_height Then

            Do
                video_width = width / percent
                video_height = height / percent
                percent += 0.01
            Loop Until video_width <= p_width And video_height <= p_height

        Else
            ' Smaller video is multiplied by a growing factor. The loop exits as soon as the next
            ' factor would reach the panel edge, keeping the previous size. For example, 320x180
            ' in 640x360 ends at about 1.99, giving roughly 637x358.
            Do
                video_width = width * percent
                video_height = height * percent
                percent += 0.01
                If width * percent >= p_width Or height * percent >= p_height Then
                    percent -= 0.01
                    Exit Do
                End If
            Loop Until video_width >= p_width Or video_height >= p_height

        End If

        With PanelPlayer
            .Width = video_width
            .Height = video_height
            ' Centres the fitted video in PanelBG. Any leftover space becomes letterbox bars.
            .Top = (p_height - .Height) / 2
            .Left = (p_width - .Width) / 2
            ' These ratios give video pixels per panel pixel, 3 in the 1920-to-640 example. They
            ' stay 0 until this method runs, which keeps the crop setters inert before then.
            w_one_piex = Video_Width / .Width
            h_one_piex = Video_Height / .Height

            ' Every resize resets the crop overlay to cover the whole fitted video at the
            ' top-left.
            _crop_width = .Width
            _crop_height = .Height
            _margin_left = 0
            _margin_top = 0

            UC_ResizeControl_Crop.Width = _crop_width
            UC_ResizeControl_Crop.Height = _crop_height
            UC_ResizeControl_Crop.Left = _margin_left
            UC_ResizeControl_Crop.Top = _margin_top

        End With

    End Sub

    Dim w_one_piex As Double = 0
    Dim h_one_piex As Double = 0

    Dim _crop_width As Integer = 0
    Dim _crop_height As Integer = 0
    Dim _margin_left As Integer = 0
    Dim _margin_top As Integer = 0

    Public Property Crop_Width() As Integer
        Get
            Return _crop_width
        End Get
        Set(ByVal value As Integer)
            ' The value is in video pixels and is divided into panel pixels for the overlay. For
            ' example, 960 at a ratio of 3 gives a 320-pixel-wide overlay.
            _crop_width = value
            If w_one_piex > 0 Then
                UC_ResizeControl_Crop.Width = _crop_width / w_one_piex

            End If
        End Set
    End Property
    Public Property Crop_Height() As Integer
        Get
            Return _crop_height
        End Get
        Set(ByVal value As Integer)
            _crop_height = value
            If h_one_piex > 0 Then
                UC_ResizeControl_Crop.Height = _crop_height / h_one_piex
            End If
        End Set
    End Property
    Public Property Margin_Left() As Integer
        Get
            Return _margin_left
        End Get
        Set(ByVal value As Integer)
            ' Offsets convert the same way. With a ratio of 3, a margin of 300 places the overlay
            ' 100 panel pixels in.
            _margin_left = value
            If w_one_piex > 0 Then
                UC_ResizeControl_Crop.Left = _margin_left / w_one_piex
            End If
        End Set
    End Property
    Public Property Margin_Top() As Integer
        Get
            Return _margin_top
        End Get
        Set(ByVal value As Integer)
            _margin_top = value
            If h_one_piex > 0 Then
                UC_ResizeControl_Crop.Top = _margin_top / h_one_piex
            End If
        End Set
    End Property

    Private Sub UC_ResizeControl_Crop_Re_Size(ByVal Left As Integer, ByVal Top As Integer, ByVal Width As Integer, ByVal Height As Integer) Handles UC_ResizeControl_Crop.Re_Size

        ' Overlay sizes are converted back to video pixels and rounded up, so a 213-pixel-wide
        ' overlay at ratio 3 reports 639. Left and Top are only multiplied, then converted to
        ' Integer for the event.
        Dim w As Double = Math.Ceiling(Width * w_one_piex)
        Dim h As Double = Math.Ceiling(Height * h_one_piex)

        RaiseEvent CropChanged(Left * w_one_piex, Top * h_one_piex, w, h)

    End Sub
    Event DebugMouseLocation(ByVal x As Integer, ByVal y As Integer)
    ''' <summary>
    ''' Passes the overlay's mouse position straight through to the control's own listeners.
    ''' </summary>
    Private Sub UC_ResizeControl_Crop_DebugMouseLocation(ByVal x As Integer, ByVal y As Integer) Handles UC_ResizeControl_Crop.DebugMouseLocation
        RaiseEvent DebugMouseLocation(x, y)
    End Sub


End Class
