' A list row that shows one conversion preset of a profile: its title, a size and codec summary,
' an image, and a delete button for custom presets only. The constructor docks the row at the top
' and stores the profile before the preset, since the preset setter reads Profile.Format to fill
' and position the labels. Clicking the row raises PresetClick, or PresetDelete for the delete
' button. Hovering sets Selected, which highlights the row and raises MouseEntered.
Imports EpisodeDownloader.Converter.Profile

Public Class ctl_profile_right

    Private color_enter As Color = color.FromArgb(64, 64, 64)
    Private color_leave As Color = Color.Transparent

    Private _Selected As Boolean = False

    Private _Preset As Preset = Nothing
    Private _Profile As ProfileInfo = Nothing

    Public Event PresetClick(ByVal Profile As ProfileInfo, ByVal Preset As Preset)

    Public Event PresetDelete(ByVal sender As ctl_profile_right)

    Public Event MouseEntered(ByVal sender As ctl_profile_right)

    ''' <summary>
    ''' Setting True always repaints the highlight and raises MouseEntered, even if the row was
    ''' already selected; False only restores the transparent background.
    ''' </summary>
    Public Property Selected() As Boolean
        Get
            Return _Selected
        End Get
        Set(ByVal value As Boolean)
            _Selected = value

            If _Selected = True Then
                MyBase.BackColor = color_enter

                RaiseEvent MouseEntered(Me)
            Else
                MyBase.BackColor = color_leave
            End If
        End Set
    End Property

    Public Property Preset() As Preset
        Get
            Return _Preset
        End Get
        Set(ByVal value As Preset)
            Dim libtitle As String
            Dim libsize, libvideocodec As String

            _Preset = value

            libtitle = Preset.PresetName

            ' Ampersands are doubled so the label shows them literally instead of as a mnemonic
            ' underline, e.g. "A&B" becomes "A&&B" and displays "A&B".
            If libtitle.Contains("&") = True Then
                libtitle = libtitle.Replace("&", "&&")
            End If

            lblTitle.Text = libtitle

            ' Audio profiles show the codec on the info label and "bitrate Kbps, channels" on the
            ' size label.
            If Profile.Format = "Audio" Then
                lblVideoAudioInfo.Text = _Preset.AudioCodec
                lblSize.Text = _Preset.AudioBitRate + "Kbps, " + _Preset.AudioChannels
            Else
                If _Preset Is Nothing = False Then
                    libsize = ""
                    ' Both dimensions must be nonzero, e.g. 1280 and 720 gives "size up to
                    ' 1280x720"; if either is zero, the fallback text is used.
                    If (Preset.VideoWidth <> 0 And Preset.VideoHeight <> 0) Then
                        libsize = String.Format("size up to {0}x{1}", Preset.VideoWidth, Preset.VideoHeight)
                    Else
                        libsize = "orginal size"
                    End If
                    lblSize.Text = libsize

                    libvideocodec = ""
                    If Preset.AudioEnable = True Then
                        libvideocodec = String.Format("{0}, {1}", Preset.VideoCodec, Preset.AudioCodec)
                    Else
                        libvideocodec = String.Format("{0}, No audio", Preset.VideoCodec)
                    End If
                    lblVideoAudioInfo.Text = libvideocodec
                End If
            End If

            ' Tag holds the last image name, so the image is reloaded only when the name changes.
            If picImage.Tag <> Preset.ImageName Then
                picImage.Tag = Preset.ImageName
                picImage.Image = GetPresetImage(Preset.ImageName)
            End If

            btnDelete.Visible = _Preset.isCustom

            ' Labels are right-aligned; for custom presets the size label sits 5 pixels left of
            ' the visible delete button.
            lblVideoAudioInfo.Left = Width - lblVideoAudioInfo.Width - 8

            If _Preset.isCustom Then
                lblSize.Left = btnDelete.Left - lblSize.Width - 5
            Else
                lblSize.Left = Width - lblSize.Width - 3
            End If
        End Set
    End Property

    Public Property Profile() As ProfileInfo
        Get
            Return _Profile
        End Get
        Set(ByVal value As ProfileInfo)
            _Profile = value
        End Set
    End Property

    Public Sub New(ByVal _profile As ProfileInfo, ByVal _preset As Preset)
        InitializeComponent()
        Me.Dock = System.Windows.Forms.DockStyle.Top

        Profile = _profile

        Preset = _preset
    End Sub

    Private Sub ctl_profile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, btnDelete.Click, picImage.Click, lblVideoAudioInfo.Click, lblTitle.Click, lblSize.Click
        ' The delete button shares this handler, so it is told apart by reference.
        If sender Is btnDelete = False Then
            RaiseEvent PresetClick(Profile, Preset)
        Else
            RaiseEvent PresetDelete(Me)
        End If
    End Sub

    Private Sub ctl_profile_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, btnDelete.MouseEnter, picImage.MouseEnter, lblVideoAudioInfo.MouseEnter, lblTitle.MouseEnter, lblSize.MouseEnter
        ' The guard keeps moves between child controls from raising MouseEntered again.
        If Selected = False Then
            Selected = True
        End If
        If sender Is btnDelete Then
            btnDelete.Image = My.Resources.close2
        End If
    End Sub

    Private Sub btnDelete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.MouseLeave
        btnDelete.Image = My.Resources.close1
    End Sub
End Class
