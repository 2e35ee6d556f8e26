' Sets up a video editing form around one conversion list item. The constructor resets playback
' and UI state, builds the controls, and then assigns the item. The item's setter caches its media
' info, duration and video size. The item's trim, crop, effect, subtitle and audio settings are
' then copied into the form's own info objects, and the form starts fully transparent.
Imports System.Drawing.Drawing2D
Imports EpisodeDownloader.Zenvitor.Mplayer
Imports EpisodeDownloader.Zenvitor

Partial Public Class frmEditVideo
    Inherits System.Windows.Forms.Form

    Private WithEvents btnBrowseSubtitle As ctl_button

    Private Property MI As MediaInfoWrapper.MediaInfo

    Private Sub btnResize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResize.MouseDown
        ' Mouse capture is released first, so the button no longer holds the mouse when the system
        ' command message goes to the form's own handle.
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, 61448, 0)
    End Sub

    Private Property ListItem As ctl_convert_item
        Get
            Return li
        End Get
        Set(ByVal value As ctl_convert_item)
            li = value
            MI = li.MediaInfo
            ' The first general track's PlayTime is divided by 1000, and CInt rounds half to even;
            ' for example, 90500 gives 90.5, which becomes 90.
            _duration = CInt(CDbl(MI.General(0).PlayTime) / 1000)
            ' Audio-only items keep the width and height the constructor zeroed and cannot use
            ' keep-aspect; other items read the first video stream.
            If li.MediaFileType <> MediaFileType.AudioOnly Then
                _video_width = CInt(MI.Video(0).Width)
                _video_height = CInt(MI.Video(0).Height)
                cbKeepAspect.Enabled = True
            Else
                cbKeepAspect.Enabled = False
            End If
        End Set
    End Property

    Public Sub New(ByVal ConvertListItem As ctl_convert_item)
        Mplayer = Nothing
        _duration = 0
        _video_width = 0
        _video_height = 0
        _mute = False
        Opacity_Action = OpacityAction.Loading
        init = False
        hasVolume = True
        isEffect_Trackbar_Scroll = False
        bHandled = False
        InitializeComponent()
        Icon = My.Resources.logo
        ' This must follow InitializeComponent, because the setter touches cbKeepAspect.
        ListItem = ConvertListItem
        ' Fresh objects are filled field by field, so the form edits its own instances rather than
        ' the item's Trim, Crop, Effect, Subtitle and Audio objects.
        _trim = New TrimInfo()
        _crop = New CropInfo()
        _effect = New EffectInfo()
        _subtitle = New SubtitleInfo()
        _audio = New AudioInfo()
        player_trackbar.Value = 0
        With ListItem
            With .Trim
                _trim.Enabled = .Enabled
                _trim.StartTime = .StartTime
                _trim.EndTime = .EndTime
                _trim.StartTime_DateTimePicker = .StartTime_DateTimePicker
                _trim.EndTime_DateTimePicker = .EndTime_DateTimePicker
            End With
            With .Crop
                _crop.Enabled = .Enabled
                _crop.Left = .Left
                _crop.Right = .Right
                _crop.Top = .Top
                _crop.Bottom = .Bottom
            End With
            With .Effect
                _effect.Enabled = .Enabled
                _effect.AudioDelay = .AudioDelay
                _effect.Brightness = .Brightness
                _effect.Contrast = .Contrast
                _effect.Saturation = .Saturation
            End With
            With .Subtitle
                _subtitle.Enabled = .Enabled
                _subtitle.Count = .Count
                _subtitle.Delay = .Delay
                _subtitle.Encoding = .Encoding
                _subtitle.FontName = .FontName
                _subtitle.FontPath = .FontPath
                _subtitle.Pos = .Pos
                _subtitle.Size = .Size
                _subtitle.SubtitleFile = .SubtitleFile
                _subtitle.SubtitleID = .SubtitleID
                _subtitle.UseSubtitleID = .UseSubtitleID
            End With
            With .Audio
                _audio.Enable = .Enable
                _audio.AudioFile = .AudioFile
                _audio.AudioID = .AudioID
                _audio.Count = .Count
                _audio.MplayerAID = .MplayerAID
                _audio.UseAudioID = .UseAudioID
            End With
        End With
        Opacity = 0
    End Sub
End Class
