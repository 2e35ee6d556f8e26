' Edits one conversion preset in a modal dialog, filling combo boxes from the profile's
' comma-separated option lists and writing the chosen values back into the same Preset object when
' OK is pressed. The constructor seeds either the video and audio choices or, for audio-only
' profiles, the audio choices alone. Setting an index on a combo box fires its
' SelectedIndexChanged handler, so rebuilding the audio codec box also rebuilds the channel,
' sample-rate and bitrate boxes, and the frame-size and bitrate choices drive the numeric boxes.
' Closing is deferred: FormClosing is cancelled while a timer fades the form out, and the timer
' then calls Close again, when the stored result is restored.
Imports System.Windows.Forms
Public Class frmPresetEdit
    Inherits Form

    Property ProfileInfo As Converter.Profile.ProfileInfo
    ''' <summary>
    ''' Changed in place by btnOK_Click, so the caller sees the edits through the same object it
    ''' passed in.
    ''' </summary>
    Property Preset As Converter.Profile.Preset
    Property isAddNew As Boolean = False
    ''' <summary>
    ''' Names already in use; when Nothing, btnOK_Click skips the duplicate-name check.
    ''' </summary>
    Property CheckAddPresetName As ArrayList = Nothing
    ''' <summary>
    ''' Tells TimerOpacity_Tick whether to fade in or out; set by Me_Shown and Me_Closing.
    ''' </summary>
    Private Opacity_Action As OpacityAction = OpacityAction.Loading
    ''' <summary>
    ''' The cancelled first close clears DialogResult, so the choice is kept here and set again on
    ''' the final pass.
    ''' </summary>
    Private result As DialogResult = DialogResult.Cancel

    Sub New(ByVal _ProfileInfo As Converter.Profile.ProfileInfo, ByVal _Preset As Converter.Profile.Preset, Optional ByVal AddNew As Boolean = False)
        InitializeComponent()

        isAddNew = AddNew
        Preset = _Preset
        ProfileInfo = _ProfileInfo

        lblName.Text = "(" & ProfileInfo.Format & ") " & Preset.PresetName
        Text = ProfileInfo.Format & " " & Lang.peTitle
        ' In add-new mode the name is typed into txtTitle instead of shown in lblName, and
        ' btnOK_Click takes the preset name from that box.
        If AddNew Then
            Preset.ImageName = "custom"
            txtTitle.Text = "Custom"
            lblName.Visible = False
            txtTitle.Visible = True
        Else
            txtTitle.Visible = False
        End If
        picImage.Image = Converter.Profile.GetPresetImage(Preset.ImageName)

        With ProfileInfo
            If Not .Format = "Audio" Then
                Dim sVideoSize As String = Preset.VideoWidth & " x " & Preset.VideoHeight
                ' A stored size of 0 by 0 selects the "Original" entry; any other size also seeds
                ' the numeric boxes, e.g. 1280 and 720 give "1280 x 720".
                If sVideoSize = "0 x 0" Then
                    sVideoSize = "Original"
                Else
                    nudVideoWidth.Value = Preset.VideoWidth
                    nudVideoHeigth.Value = Preset.VideoHeight
                End If
                ReBuild(cbbVideoFrameSize, .VideoInfo.FrameSize, sVideoSize)
                ReBuild(cbbVideoCodec, .VideoInfo.Codec, Preset.VideoCodec)
                ReBuild(cbbVideoFrameRate, .VideoInfo.FrameRate, Preset.VideoFrameRate, "fps")
                ReBuild(cbbVideoBitRate, .VideoInfo.BitRate, Preset.VideoBitRate, "Kbps")

                ' Joins every audio codec into one list, e.g. "aac,mp3," which becomes "aac,mp3"
                ' once the trailing comma is cut, so ReBuild can split it like the other lists.
                Dim VideoAudioCodec As String = ""
                For Each au As Converter.Profile.AudioInfo In .AudioInfo
                    VideoAudioCodec &= au.Codec & ","
                Next
                VideoAudioCodec = VideoAudioCodec.Substring(0, VideoAudioCodec.LastIndexOf(",")).Trim()
                ReBuild(cbbAudioCodec, VideoAudioCodec, Preset.AudioCodec)
            Else
                ' The codec box holds only the preset's codec; setting SelectedIndex fires
                ' cbbAudioCodec_SelectedIndexChanged, which fills the remaining audio boxes.
                GroupBoxAudio.Enabled = True
                GroupBoxVideo.Enabled = False
                cbbAudioCodec.Items.Clear()
                cbbAudioCodec.Items.Add(Preset.AudioCodec)
                cbbAudioCodec.SelectedIndex = 0
            End If
        End With
    End Sub

    Private Sub ChangeLanguageText()
        ' Runs at Load, after the constructor, so this title built from the extension replaces the
        ' one set there.
        Text = Preset.Extension.ToUpper & " " & Lang.peTitle
        MyForm1.Title = ProfileInfo.Format & " " & Lang.peTitle

        lblVframesize.Text = Lang.peFrameSize
        lblWidth.Text = Lang.peWidth
        lblHeight.Text = Lang.peHeight
        lblVideoCodec.Text = Lang.peVideoCodec
        lblFrameRate.Text = Lang.peFrameRate
        lblVideoBitrate.Text = Lang.peBitrate

        GroupBoxAudio.Text = Lang.commAudio
        GroupBoxVideo.Text = Lang.commVideo

        lblAudioCodec.Text = Lang.peAudioCodec
        lblChannels.Text = Lang.peChannels
        lblSampleRate.Text = Lang.peSampleRate
        lblAudioBitrate.Text = Lang.peBitrate

        lblAudio.Text = Lang.commAudio
        lblVideo.Text = Lang.commVideo

        btnOK.Title = Lang.btnOK
        btnCancel.Title = Lang.btnCancel
        ' Buttons are aligned only after their titles are set, since the new texts can change
        ' their widths.
        Lang.Layout.Align2RightWindow(MyForm1, btnCancel, btnOK, Nothing, Nothing, Nothing)
    End Sub

    Private Sub frmPresetEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChangeLanguageText()
        Icon = My.Resources.logo
    End Sub

    ''' <summary>
    ''' Refills a combo box from a comma-separated list, adding the unit to plain values, and
    ''' selects the entry matching the current text or else defaultValue.
    ''' </summary>
    Private Sub ReBuild(ByVal combox As ctl_combox, ByVal content As String, ByVal defaultValue As String, Optional ByVal unit As String = "")
        Dim newData As String() = content.Split(New Char() {","c}) ' Lấy common-Codec
        If defaultValue Is Nothing Then
            defaultValue = "Auto"
        End If
        With combox
            ' Read before Items.Clear so an earlier selection survives a rebuild: when non-empty
            ' it replaces defaultValue in the loop, so the current choice wins over the preset
            ' value.
            Dim CurrentItemText As String = combox.Text.Trim()
            Dim Data As String

            .BeginUpdate()
            .Items.Clear()
            Dim i As Integer
            For i = 0 To newData.Length - 1
                Data = newData(i).Trim
                If unit <> "" Then
                    ' These keyword entries never get a unit, so they stay comparable with the
                    ' texts checked in the other handlers.
                    If Not Data = "Auto" And Not Data = "Original" And Not Data = "Custom" Then
                        Data &= " " & unit
                    End If
                End If
                .Items.Add(Data)
                If Not CurrentItemText = "" Then
                    defaultValue = CurrentItemText
                End If
                If defaultValue <> "" Then
                    ' Both the raw and the decorated item are compared: content "Auto,128,192",
                    ' unit "Kbps" and default "192" give "Auto", "128 Kbps", "192 Kbps" and select
                    ' index 2 through the raw match; a later match overrides an earlier one.
                    If defaultValue = newData(i) Or defaultValue = Data Then
                        .SelectedIndex = i
                    End If
                End If
            Next
            ' A size that matches no entry, e.g. "640 x 360", selects the last entry.
            If combox Is cbbVideoFrameSize Then
                If defaultValue.Contains("x") And combox.SelectedIndex = -1 Then
                    combox.SelectedIndex = combox.Items.Count - 1
                End If
            End If

            ' An unmatched bitrate selects the last entry and shows the numeric box holding the
            ' preset value.
            If combox Is cbbVideoBitRate Then
                If combox.SelectedIndex = -1 Then
                    combox.SelectedIndex = combox.Items.Count - 1
                    With nudVideoBitRate
                        .Enabled = True
                        .Visible = True
                        .Value = defaultValue
                    End With
                End If
            End If
            .EndUpdate()
            ' Falls back to the first entry when nothing was selected.
            If .Text = "" Then
                .SelectedIndex = 0
            End If
        End With
    End Sub

    Private Sub cbbAudioCodec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbAudioCodec.SelectedIndexChanged
        ' For audio-only profiles each AudioInfo rebuilds all three boxes in turn, so the lists of
        ' the last entry remain; otherwise only the entry whose codec equals the selected one is
        ' used.
        For Each au As Converter.Profile.AudioInfo In ProfileInfo.AudioInfo
            With au
                If ProfileInfo.Format = "Audio" Then
                    ReBuild(cbbAudioChannels, .Channels, Preset.AudioChannels)
                    ReBuild(cbbAudioSampleRate, .SampleRate, Preset.AudioSimpleRate, "Hz")
                    ReBuild(cbbAudioBitrate, .BitRate, Preset.AudioBitRate, "Kbps")
                Else
                    If .Codec = cbbAudioCodec.Text.Trim() Then
                        ReBuild(cbbAudioChannels, .Channels, Preset.AudioChannels)
                        ReBuild(cbbAudioSampleRate, .SampleRate, Preset.AudioSimpleRate, "Hz")
                        ReBuild(cbbAudioBitrate, .BitRate, Preset.AudioBitRate, "Kbps")
                    End If
                End If
            End With
        Next
    End Sub

    Private Sub cbbVideoFrameSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbVideoFrameSize.SelectedIndexChanged
        ' "Custom" unlocks the numeric boxes; any other entry locks them and mirrors the chosen
        ' size.
        If cbbVideoFrameSize.Text = "Custom" Then
            nudVideoHeigth.Enabled = True
            nudVideoWidth.Enabled = True
        Else
            nudVideoHeigth.Enabled = False
            nudVideoWidth.Enabled = False
            If cbbVideoFrameSize.Text = "Original" Then
                nudVideoHeigth.Value = 0
                nudVideoWidth.Value = 0
            Else
                ' "1280 x 720" splits on "x" into height 720 and width 1280.
                nudVideoHeigth.Value = cbbVideoFrameSize.Text.Split(New Char() {"x"c})(1).ToString.Trim
                nudVideoWidth.Value = cbbVideoFrameSize.Text.Split(New Char() {"x"c})(0).ToString.Trim
            End If
        End If
    End Sub

    Private Sub cbbVideoBitRate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbVideoBitRate.SelectedIndexChanged
        With cbbVideoBitRate
            ' Takes the first run of digits, e.g. 512 from "512 Kbps"; "Auto" and "Custom" have
            ' none, so the numeric box keeps its value.
            Dim n As String = System.Text.RegularExpressions.Regex.Match(.Text, "\d+").Value
            If Not n = "" Then
                nudVideoBitRate.Value = n
            End If
            If .Text = "Custom" Then
                nudVideoBitRate.Visible = True
                nudVideoBitRate.Enabled = True
            Else
                ' "Auto" hides the numeric box but leaves its Enabled state unchanged.
                If .Text = "Auto" Then
                    nudVideoBitRate.Visible = False
                Else
                    nudVideoBitRate.Visible = False
                    nudVideoBitRate.Enabled = False
                End If
            End If
        End With
    End Sub

    Private Sub btnCancel_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MyClick
        ' Setting DialogResult starts closing, which passes through Me_Closing and the fade;
        ' result stays Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        With Preset
            ' On a duplicate name the dialog stays open and Preset is not yet changed.
            If isAddNew Then
                Dim PresetName As String = txtTitle.Text.Trim
                If Not CheckAddPresetName Is Nothing Then
                    For Each p As String In CheckAddPresetName
                        If p = PresetName Then
                            Interaction.MsgBox(Lang.peAlreadyExist, MsgBoxStyle.Critical, App.Name)
                            txtTitle.Focus()
                            Exit Sub
                        End If
                    Next
                End If
                .PresetName = txtTitle.Text.Trim
                .isCustom = True
            End If
            Dim VideoFrameSize As String = cbbVideoFrameSize.Text.Trim
            ' A "W x H" text is parsed, "Custom" takes the numeric boxes and "Original" stores 0;
            ' any other text leaves the stored size unchanged.
            If VideoFrameSize.Contains("x") Then
                .VideoWidth = VideoFrameSize.Split("x")(0).Trim
                .VideoHeight = VideoFrameSize.Split("x")(1).Trim
            Else
                If VideoFrameSize = "Custom" Then
                    .VideoWidth = nudVideoWidth.Value
                    .VideoHeight = nudVideoHeigth.Value
                End If
                If VideoFrameSize = "Original" Then
                    .VideoWidth = 0
                    .VideoHeight = 0
                End If
            End If
            .VideoCodec = cbbVideoCodec.Text.Trim
            ' Units are stripped so Preset stores bare values, e.g. "30 fps" becomes "30".
            .VideoFrameRate = cbbVideoFrameRate.Text.Replace("fps", "").Trim
            .VideoBitRate = cbbVideoBitRate.Text.Replace("Kbps", "").Trim
            ' "Custom" has no number, so the value comes from the numeric box.
            If .VideoBitRate = "Custom" Then
                .VideoBitRate = nudVideoBitRate.Value
            End If
            .AudioCodec = cbbAudioCodec.Text
            .AudioChannels = cbbAudioChannels.Text
            .AudioSimpleRate = cbbAudioSampleRate.Text.Replace("Hz", "").Trim
            .AudioBitRate = cbbAudioBitrate.Text.Replace("Kbps", "").Trim
        End With
        ' result is set first because the final close pass in Me_Closing copies it back into
        ' DialogResult.
        result = Windows.Forms.DialogResult.OK
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#Region "Form Opacity"
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub
    ''' <summary>
    ''' Each close request is cancelled while opacity is above one step, and only the pass after the
    ''' fade is allowed.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        If Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
            Me.DialogResult = result
        End If
    End Sub
    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim newOpacity As Double = Opacity + Func.OpacityStep
                ' Fade-in stops once the next step would reach the maximum, leaving opacity at its
                ' last value below it.
                If newOpacity >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Opacity = newOpacity
                End If
            Case OpacityAction.Closing
                Opacity = Opacity - Func.OpacityStep
                ' At or below one step the form is made fully transparent and Close is called
                ' again, which now passes the check in Me_Closing.
                If Opacity <= Func.OpacityStep Then
                    TimerOpacity.Enabled = False
                    Opacity = 0
                    Close()
                End If
        End Select
    End Sub
#End Region


End Class
