''' <summary>
''' A user control that shows a conversion profile and preset as an icon plus a one-line summary,
''' and reports clicks on any of its parts as SelectedIndexChanged. ChangeSelectedIndex stores the
''' profile and preset, picks the icon, and builds the label text. Callers should call it before
''' reading Profile or Preset, which stay unset until then. The hover flag is switched by enter and
''' leave handlers shared by the control, its image and its label.
''' </summary>
<System.ComponentModel.DefaultEvent("SelectedIndexChanged")> _
Public Class ctl_profile_combobox
    Public Event SelectedIndexChanged()
    Public Property Preset As Converter.Profile.Preset
    Public Property Profile As Converter.Profile.ProfileInfo

    ''' <summary>
    ''' Both arguments must be non-null, because their fields are read directly. For example, format
    ''' "MP4", preset "HQ", codecs "h264" and "aac", and a 640x360 size give "to MP4 =&gt; HQ (h264,
    ''' aac, 640x360)".
    ''' </summary>
    Public Sub ChangeSelectedIndex(ByVal _profile As Converter.Profile.ProfileInfo, ByVal _preset As Converter.Profile.Preset)
        Profile = _profile
        Preset = _preset

        Dim title As String = "to " & Profile.Format
        Dim pr As String = _preset.PresetName
        Me.picImage.Image = Converter.Profile.GetProfileImage(_profile.Format)

        Dim vt As String = ""
        If Not Profile.Format = "Audio" Then
            Dim vSize As String = "orginal size"
            ' The size is shown only when both width and height are non-zero; otherwise the
            ' "orginal size" text is kept.
            If Not _preset.VideoWidth = 0 And Not _preset.VideoHeight = 0 Then vSize = String.Format("{0}x{1}", _preset.VideoWidth, _preset.VideoHeight)
            vt = String.Format("{0}, {1}, {2}", _preset.VideoCodec, _preset.AudioCodec, vSize)
        Else
            ' Audio profiles show bitrate and channels instead, so 128 and 2 give "128Kbps, 2".
            vt = String.Format("{0}Kbps, {1}", _preset.AudioBitRate, _preset.AudioChannels)
        End If

        Me.lblTitle.Text = String.Format("{0} => {1} ({2})", title, pr, vt)
    End Sub

    Private hover As Boolean = False

    Private Sub myProfileShow_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, picImage.MouseEnter, lblTitle.MouseEnter
        If Not hover Then hover = True
    End Sub
    Private Sub myProfileShow_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, picImage.MouseLeave, lblTitle.MouseLeave
        If hover Then hover = False
    End Sub

    ''' <summary>
    ''' A press of any mouse button on any listed child raises the event. The event carries no data,
    ''' so handlers read Profile and Preset.
    ''' </summary>
    Private Sub ctl_profile_combobox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, btnDrop.MouseDown, picImage.MouseDown, lblTitle.MouseDown, p.MouseDown, PanelContent.MouseDown, Panel2.MouseDown
        RaiseEvent SelectedIndexChanged()
    End Sub
End Class
