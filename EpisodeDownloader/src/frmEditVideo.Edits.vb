' Edits one video item in a dialog: trim range, crop rectangle, picture effects, audio delay and
' subtitles, with an embedded Mplayer preview. Handlers keep working objects (_trim, _crop,
' _effect, _subtitle) in step with the controls and send each change to the running player at
' once. Many handlers do nothing while init is True, so values loaded into the controls during
' setup do not echo back into the working objects or restart playback. Subtitle settings the
' player cannot apply live (code page, file, font, position) go through RestartPlay. OK assigns
' the working objects to ListItem and closes with DialogResult.OK, while Cancel closes without
' touching ListItem.
Imports EpisodeDownloader.Zenvitor
Imports System.IO
Imports System.Xml

Partial Public Class frmEditVideo
    Inherits System.Windows.Forms.Form

#Region "Property"

#End Region

#Region "Trim"

    ''' <summary>
    ''' Setting the pickers raises dtpTrimTime_ValueChanged, which stores its own start and end in
    ''' _trim, so the explicit StartTime = 0 and EndTime = _duration must come after the picker
    ''' assignments to get the final word and select the whole clip.
    ''' </summary>
    Private Sub btnResetTrim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetTrim.MyClick
        dtpTrimStartTime.Value = _trim.StartTime_DateTimePicker
        dtpTrimEndTime.Value = _trim.EndTime_DateTimePicker

        lblTrimDuration.Text = FormatTimeFromSecondsToHHMMSS(_duration)
        _trim.StartTime = 0
        _trim.EndTime = _duration
    End Sub

    ''' <summary>
    ''' Only the Stopped and Paused states change playback here, and a preview that is already
    ''' playing just jumps. Either way the track bar is moved to the trim start in seconds and the
    ''' player seeks to that position. A start outside the track bar's Minimum..Maximum throws, and
    ''' the exception is only logged.
    ''' </summary>
    Private Sub btnPlaySelection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlaySelection.MyClick

        Try
            Select Case Mplayer.PlayStatus
                Case Mplayer.MediaStatus.Stopped
                    Mplayer.Play()
                    btnStartPlay.Image = My.Resources.pauseplay1
                Case Mplayer.MediaStatus.Paused
                    Mplayer.Pause()
                    btnStartPlay.Image = My.Resources.pauseplay1
            End Select
            btnStopPlay.Enabled = True

            player_trackbar.Value = _trim.StartTime
            Mplayer.SetSeek(player_trackbar.Value)

        Catch ex As Exception
            log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Serves both pickers and reads only their time of day, as seconds: 00:01:30 gives 90. It
    ''' keeps start at least one second before end, stores both in _trim and shows the difference,
    ''' so _trim never holds an empty or reversed range from this path.
    ''' </summary>
    Private Sub dtpTrimTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTrimStartTime.ValueChanged, dtpTrimEndTime.ValueChanged
        Try
            Dim durationInt As Integer
            Dim StartTimeInt As Integer = dtpTrimStartTime.Value.Hour * 3600 + dtpTrimStartTime.Value.Minute * 60 + dtpTrimStartTime.Value.Second
            Dim EndTimeInt As Integer = dtpTrimEndTime.Value.Hour * 3600 + dtpTrimEndTime.Value.Minute * 60 + dtpTrimEndTime.Value.Second

            ' Start is moved, not end. With start 120 and end 60, start becomes 59, the start
            ' picker shows 59 s, and the duration is 1 s. Writing the picker re-enters this
            ' handler, and the nested call stores the same 59..60 before this call continues.
            If StartTimeInt >= EndTimeInt Then

                StartTimeInt = EndTimeInt - 1
                ' Reached only when end is 0. Start is clamped at 0 and the next block then lifts
                ' end to 1.
                If StartTimeInt < 0 Then
                    StartTimeInt = 0
                End If
                Dim s As String = FormatTimeFromSecondsToHHMMSS(StartTimeInt)
                Dim StartTimeDateTime As DateTime
                ' The text is turned back into a DateTime for the picker. Parsing a time-only
                ' string gives today's date, which is harmless because only Hour, Minute and
                ' Second are read. If parsing fails, the handler leaves without storing anything
                ' in _trim.
                If DateTime.TryParse(s, StartTimeDateTime) Then
                    dtpTrimStartTime.Value = DateTime.Parse(s)
                Else
                    Exit Sub
                End If
            End If

            ' After the block above, this holds only in the both-zero case, so 0..0 becomes 0..1.
            If EndTimeInt <= StartTimeInt Then

                EndTimeInt = StartTimeInt + 1
                Dim s As String = FormatTimeFromSecondsToHHMMSS(EndTimeInt)
                Dim EndTimeDateTime As DateTime
                If DateTime.TryParse(s, EndTimeDateTime) Then
                    dtpTrimEndTime.Value = DateTime.Parse(s)
                Else
                    Exit Sub
                End If
            End If

            durationInt = EndTimeInt - StartTimeInt
            _trim.StartTime = StartTimeInt
            _trim.EndTime = EndTimeInt
            lblTrimDuration.Text = FormatTimeFromSecondsToHHMMSS(durationInt)

        Catch ex As Exception
            log(ex.ToString, True)
        End Try

    End Sub

#End Region

#Region "Crop"

    ''' <summary>
    ''' Turns the crop panel, reset button and the player's crop overlay on or off together, and
    ''' marks the working crop as enabled. It does nothing until _crop exists.
    ''' </summary>
    Private Sub cbCrop_CheckedChanged(ByVal sender As ctl_checkbox, ByVal e As System.EventArgs) Handles cbCrop.CheckedChanged
        If Not init Then
            If _crop IsNot Nothing Then
                btnResetCrop.isEnabled = cbCrop.isChecked
                PanelCrop.Enabled = cbCrop.isChecked
                player.ShowCrop = cbCrop.isChecked
                _crop.Enabled = cbCrop.isChecked
            End If
        End If

    End Sub

    ''' <summary>
    ''' The player raises Crop with a new rectangle, and it replaces _crop outright. Its Enabled
    ''' flag is therefore whatever the player sent, which is why btnOK_Click copies the checkbox
    ''' state back before saving. Values outside a numeric box's Minimum..Maximum throw, and the
    ''' message box shows the error.
    ''' </summary>
    Private Sub Ctl_player1_Crop(ByVal CropInfo As CropInfo) Handles player.Crop
        Try
            If li IsNot Nothing Then
                _crop = CropInfo

                With CropInfo
                    nudCropAreaWidth.Value = .Width
                    nudCropAreaHeight.Value = .Height
                    nudLeftMargin.Value = .Left
                    nudTopMargin.Value = .Top

                End With
            End If
        Catch ex As Exception
            Interaction.MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnCropReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetCrop.MyClick
        player.ResetCrop(True)
    End Sub
#End Region

#Region "Effect"

    ''' <summary>
    ''' Unlike crop, this only gates the panel and the stored flag and sends nothing to the preview.
    ''' </summary>
    Private Sub cbEffect_CheckedChanged(ByVal sender As ctl_checkbox, ByVal e As System.EventArgs) Handles cbEffect.CheckedChanged
        If Not init Then
            If _effect IsNot Nothing Then
                btnResetEffect.isEnabled = cbEffect.isChecked
                PanelEffect.Enabled = cbEffect.isChecked
                _effect.Enabled = cbEffect.isChecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' isEffect_Trackbar_Scroll is raised around the numeric-box assignment so that
    ''' nudcontrast_ValueChanged, which fires during that assignment, skips writing the same value
    ''' back to the track bar and player. The brightness and saturation pairs below use the same
    ''' pattern.
    ''' </summary>
    Private Sub TrackBarcontrast_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarcontrast.Scroll
        If Not init Then
            isEffect_Trackbar_Scroll = True
            nudcontrast.Value = TrackBarcontrast.Value
            _effect.Contrast = TrackBarcontrast.Value
            Mplayer.SetImageContrast(TrackBarcontrast.Value)
            isEffect_Trackbar_Scroll = False
        End If
    End Sub

    Private Sub TrackBarbrightness_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarbrightness.Scroll
        If Not init Then
            isEffect_Trackbar_Scroll = True
            nudbrightness.Value = TrackBarbrightness.Value
            _effect.Brightness = TrackBarbrightness.Value
            Mplayer.SetImageBrightness(TrackBarbrightness.Value)
            isEffect_Trackbar_Scroll = False
        End If
    End Sub

    Private Sub TrackBarsaturation_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarsaturation.Scroll
        If Not init Then
            isEffect_Trackbar_Scroll = True
            nudsaturation.Value = TrackBarsaturation.Value
            _effect.Saturation = TrackBarsaturation.Value
            Mplayer.SetImageSaturation(TrackBarsaturation.Value)
            isEffect_Trackbar_Scroll = False
        End If
    End Sub

    ''' <summary>
    ''' Runs for user edits and for btnResetEffect_Click. The Decimal value is narrowed into the
    ''' track bar's Integer Value, and _effect and the player are fed from the track bar so all
    ''' three agree. A value outside the track bar range throws here.
    ''' </summary>
    Private Sub nudcontrast_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudcontrast.ValueChanged
        If Not init Then
            If Not isEffect_Trackbar_Scroll Then
                TrackBarcontrast.Value = nudcontrast.Value
                _effect.Contrast = TrackBarcontrast.Value
                Mplayer.SetImageContrast(TrackBarcontrast.Value)
            End If
        End If
    End Sub

    Private Sub nudbrightness_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudbrightness.ValueChanged
        If Not init Then
            If Not isEffect_Trackbar_Scroll Then
                TrackBarbrightness.Value = nudbrightness.Value
                _effect.Brightness = TrackBarbrightness.Value
                Mplayer.SetImageBrightness(TrackBarbrightness.Value)
            End If

        End If
    End Sub

    Private Sub nudsaturation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudsaturation.ValueChanged
        If Not init Then
            If Not isEffect_Trackbar_Scroll Then
                TrackBarsaturation.Value = nudsaturation.Value
                _effect.Saturation = TrackBarsaturation.Value
                Mplayer.SetImageSaturation(TrackBarsaturation.Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Audio delay has no paired track bar, so the numeric value goes straight to _effect and the
    ''' player.
    ''' </summary>
    Private Sub nudAudioDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAudioDelay.ValueChanged
        If Not init Then
            _effect.AudioDelay = nudAudioDelay.Value
            Mplayer.SetAudioDelay(nudAudioDelay.Value)
        End If
    End Sub

    ''' <summary>
    ''' Setting a TrackBar's Value from code does not raise Scroll, so the track bar lines only move
    ''' the sliders. The numeric boxes then raise ValueChanged with the flag clear, which zeroes
    ''' _effect and the preview. A box that is already 0 raises nothing.
    ''' </summary>
    Private Sub btnResetEffect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetEffect.MyClick

        TrackBarcontrast.Value = 0
        TrackBarbrightness.Value = 0
        TrackBarsaturation.Value = 0
        nudsaturation.Value = 0
        nudcontrast.Value = 0
        nudbrightness.Value = 0
        nudAudioDelay.Value = 0
    End Sub

#End Region

#Region "Subtitle"
    ''' <summary>
    ''' Fills cbCodePage from the embedded list, one entry per /root/item, and selects the entry
    ''' whose text starts with Config.SubtitleEncoding, after an empty setting is replaced by the
    ''' default. The match is by prefix and the loop does not stop, so when several entries share
    ''' that prefix the last one is selected. When none match, the list keeps no selection. Setting
    ''' SelectedIndex raises cbCodePage_SelectedIndexChanged, which acts only when init is False.
    ''' </summary>
    Public Sub GetSystemCodePage_And_SetDefaultSubtitleCodePage()
        Try

            Dim XmlDoc As New XmlDocument
            Using fs As Stream = GetResource("ANSI-Code-Page.xml")
                XmlDoc.Load(fs)
            End Using
            Dim nods As XmlNodeList = XmlDoc.SelectNodes("/root/item")

            With cbCodePage
                .BeginUpdate()
                .Items.Clear()
                Dim i As Integer = 0
                Dim n As XmlNode
                If Config.SubtitleEncoding = "" Then
                    Config.SubtitleEncoding = Config.default_subtitle_codepage
                End If
                For Each n In nods
                    Dim s As String = n.InnerText.Trim
                    .Items.Add(s)
                    If s.StartsWith(Config.SubtitleEncoding) Then
                        .SelectedIndex = i
                    End If

                    i += 1
                Next
                .EndUpdate()
            End With

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    Private Sub cbCodePage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCodePage.SelectedIndexChanged
        Try
            If Not init Then
                ' The selected entry's text is reduced by GetRegExp with pattern \d+, and that
                ' digit text is stored as the encoding. It goes to both Config and the item, and
                ' playback restarts so the subtitle is reloaded with it.
                Dim temp As String = GetRegExp(cbCodePage.Text, "\d+")
                Config.SubtitleEncoding = temp
                If li IsNot Nothing Then
                    _subtitle.Encoding = temp
                End If
                RestartPlay()
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' The panel and the two source choices follow the checkbox only when _subtitle exists. Opening
    ''' or closing the subtitle in the player depends only on Mplayer.
    ''' </summary>
    Private Sub cbSubtitle_CheckedChanged(ByVal sender As ctl_checkbox, ByVal e As System.EventArgs) Handles cbSubtitle.CheckedChanged
        If Not init Then
            If _subtitle IsNot Nothing Then
                PanelSubtitle.Enabled = cbSubtitle.isChecked
                rbSubtitlePlugIn.Enabled = cbSubtitle.isChecked
                rbSubtitleBuildIn.Enabled = cbSubtitle.isChecked
                If li IsNot Nothing Then
                    _subtitle.Enabled = cbSubtitle.isChecked
                End If
            End If

            If Mplayer IsNot Nothing Then
                If cbSubtitle.isChecked Then
                    Mplayer.OpenSubtitle()
                Else : Mplayer.CloseSubtitle()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing a file switches the item to an external subtitle (useSubtitleID False), shows the
    ''' path and restarts playback so the player loads it.
    ''' </summary>
    Private Sub btnBrowseSubtitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim oDialog As New OpenFileDialog
            With oDialog
                .Multiselect = False
                .Filter = Lang.commSupportedSubtitleFiles + "(*.srt,*.ass)|*.srt;*.ass"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim subtitlePath As String = .FileName
                    If li IsNot Nothing Then
                        _subtitle.subtitleFile = subtitlePath
                        _subtitle.useSubtitleID = False
                    End If

                    txtSubtitlePath.Content = subtitlePath
                    RestartPlay()
                End If
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Size is sent live only while the player process is running, but it is recorded in _subtitle
    ''' whenever a player object exists.
    ''' </summary>
    Private Sub nudSubtitleSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSubtitleSize.ValueChanged
        If Mplayer IsNot Nothing Then
            If Not Mplayer.HasExited Then
                Mplayer.SubtitleSize(nudSubtitleSize.Value)
            End If
            If li IsNot Nothing Then
                _subtitle.size = nudSubtitleSize.Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same rule as subtitle size: applied live only to a running player, and stored for the item
    ''' regardless.
    ''' </summary>
    Private Sub nudSubtitleDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSubtitleDelay.ValueChanged
        If Mplayer IsNot Nothing Then
            If Not Mplayer.HasExited Then
                Mplayer.subtitleDelay(nudSubtitleDelay.Value)
            End If
            If li IsNot Nothing Then
                _subtitle.delay = nudSubtitleDelay.Value
            End If

        End If

    End Sub

    ''' <summary>
    ''' Position is sent live and then playback restarts as well when an item is loaded.
    ''' _subtitle.pos is written outside the li check, unlike the size and delay handlers.
    ''' </summary>
    Private Sub nudSubtitlePos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSubtitlePos.ValueChanged
        If Mplayer IsNot Nothing Then
            If Not Mplayer.HasExited Then
                Mplayer.subtitlePosition(nudSubtitlePos.Value)
                If li IsNot Nothing Then
                    RestartPlay()
                End If
            End If
            _subtitle.pos = nudSubtitlePos.Value
        End If

    End Sub

    ''' <summary>
    ''' The combo's SelectedIndex is passed to the player as the subtitle ID, so the combo's item
    ''' order must match the player's subtitle stream order. Selecting also switches the item to a
    ''' built-in subtitle.
    ''' </summary>
    Private Sub cbSubtitleBuildIn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSubtitleBuildIn.SelectedIndexChanged
        Try
            If Not init Then
                If Mplayer IsNot Nothing Then
                    With cbSubtitleBuildIn
                        Mplayer.setSubtitleID(.SelectedIndex)
                        If li IsNot Nothing Then
                            _subtitle.useSubtitleID = True
                            _subtitle.subtitleID = .SelectedIndex
                        End If
                    End With
                End If
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Custom checkboxes act as a radio pair: checking this one unchecks the built-in choice. The
    ''' path box and browse button follow its state. useSubtitleID is cleared whenever this runs,
    ''' whether the box ended up checked or unchecked.
    ''' </summary>
    Private Sub rbSubtitlePlugIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSubtitlePlugIn.CheckedChanged
        Try
            If rbSubtitlePlugIn.isChecked Then rbSubtitleBuildIn.isChecked = False
            txtSubtitlePath.Enabled = rbSubtitlePlugIn.isChecked
            btnBrowseSubtitle.isEnabled = rbSubtitlePlugIn.isChecked
            If li IsNot Nothing Then
                _subtitle.useSubtitleID = False
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try

    End Sub

    Private Sub rbSubtitlePlugIn_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Mirror of the plug-in handler: it unchecks the plug-in choice and enables the stream combo.
    ''' It sets useSubtitleID True whenever it runs.
    ''' </summary>
    Private Sub rbSubtitleBuildIn_CheckedChanged(ByVal sender As ctl_checkbox, ByVal e As System.EventArgs) Handles rbSubtitleBuildIn.CheckedChanged
        If rbSubtitleBuildIn.isChecked Then rbSubtitlePlugIn.isChecked = False
        cbSubtitleBuildIn.Enabled = rbSubtitleBuildIn.isChecked
        If li IsNot Nothing Then
            _subtitle.useSubtitleID = True
        End If

    End Sub

    ''' <summary>
    ''' Each Config.AllFonts entry is "name#path", split on '#'. The first name equal to the trimmed
    ''' combo text, with case counted, is saved to the item and to Config, and playback restarts. An
    ''' entry with no '#' throws at temp(1), and the exception is logged. When no name matches, an
    ''' error box is shown only if the item's subtitles are enabled.
    ''' </summary>
    Private Sub fontComboBoxSubtitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fontComboBoxSubtitle.SelectedIndexChanged
        Try
            If Not init Then
                Dim fontText As String = fontComboBoxSubtitle.Text.Trim
                If Config.AllFonts IsNot Nothing Then
                    For Each s As String In Config.AllFonts
                        Dim temp() As String = s.Split("#"c)
                        Dim FontName As String = temp(0)
                        Dim FontPath As String = temp(1)

                        If fontText = FontName Then
                            If li IsNot Nothing Then
                                _subtitle.FontName = FontName
                            End If
                            If li IsNot Nothing Then
                                _subtitle.FontPath = FontPath
                            End If

                            Config.SubtitleFontFile = FontPath
                            Config.SubtitleFontName = FontName
                            RestartPlay()
                            Exit Sub
                        End If
                    Next
                End If

                If li IsNot Nothing Then
                    If _subtitle.Enabled = True Then
                        Interaction.MsgBox(Lang.commInvalidFontName.Replace("[#FontName#]", fontText), MsgBoxStyle.Critical, App.Name)

                    End If
                End If
            End If

        Catch ex As Exception
            log(ex.ToString, True)
        End Try

    End Sub
#End Region

#Region "VideoInfo"

    ''' <summary>
    ''' Shows the player's collected output text in the shared log form, owned by this dialog so it
    ''' stays above it.
    ''' </summary>
    Private Sub llShowLogs_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llShowLogs.LinkClicked
        With frmLog
            .Log = Mplayer.LogOutputData.ToString

            .Owner = Me
            .Show()
        End With
    End Sub
#End Region

#Region "oK"

    ''' <summary>
    ''' _crop may have been replaced by the player's Crop event after the checkbox was last changed,
    ''' so its Enabled flag is taken from the checkbox again before the working objects are assigned
    ''' to ListItem.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        _crop.Enabled = cbCrop.isChecked
        With ListItem
            .Trim = _trim
            .Crop = _crop
            .Effect = _effect
            .Subtitle = _subtitle
            .Audio = _audio
        End With

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MyClick
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
#End Region

    ''' <summary>
    ''' Opens the code page help page in the browser. Any error from opening it is swallowed.
    ''' </summary>
    Private Sub llCodePageHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llCodePageHelp.LinkClicked

        Try
            OpenWebsite("http://msdn.microsoft.com/en-us/library/dd317756.aspx")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Play button images come in three states, 1 for normal, 2 for hover and 3 for pressed. Play
    ''' or pause artwork is chosen from the current status, and the same mapping repeats in the
    ''' enter and leave handlers below.
    ''' </summary>
    Private Sub btnPlay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStartPlay.MouseDown
        Select Case Mplayer.PlayStatus
            Case Mplayer.MediaStatus.Paused, Mplayer.MediaStatus.Stopped
                btnStartPlay.Image = My.Resources.play_3
            Case Mplayer.MediaStatus.Playing
                btnStartPlay.Image = My.Resources.pauseplay3
        End Select
    End Sub

    Private Sub btnPlay_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStartPlay.MouseEnter
        Select Case Mplayer.PlayStatus
            Case Mplayer.MediaStatus.Paused, Mplayer.MediaStatus.Stopped
                btnStartPlay.Image = My.Resources.play_2
            Case Mplayer.MediaStatus.Playing
                btnStartPlay.Image = My.Resources.pauseplay2
        End Select
    End Sub

    ''' <summary>
    ''' Also handles MouseUp, so releasing the button returns it to the normal image for the current
    ''' status.
    ''' </summary>
    Private Sub btnPlay_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStartPlay.MouseUp, btnStartPlay.MouseLeave
        Select Case Mplayer.PlayStatus
            Case Mplayer.MediaStatus.Paused, Mplayer.MediaStatus.Stopped
                btnStartPlay.Image = My.Resources.play_1
            Case Mplayer.MediaStatus.Playing
                btnStartPlay.Image = My.Resources.pauseplay1
        End Select
    End Sub

    ''' <summary>
    ''' The stop button uses the same three image states and needs no status check.
    ''' </summary>
    Private Sub btnStop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStopPlay.MouseDown
        btnStopPlay.Image = My.Resources.stopplay3
    End Sub

    Private Sub btnStop_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStopPlay.MouseEnter
        btnStopPlay.Image = My.Resources.stopplay2
    End Sub

    Private Sub btnStop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStopPlay.MouseLeave
        btnStopPlay.Image = My.Resources.stopplay1
    End Sub

    Private Sub btnStop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStopPlay.MouseUp
        btnStopPlay.Image = My.Resources.stopplay1
    End Sub

    ''' <summary>
    ''' Seeks to the dragged position in seconds. A paused player has its status set to Playing so
    ''' that the status agrees with the pause image just shown.
    ''' </summary>
    Private Sub player_trackbar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles player_trackbar.Scroll
        If Mplayer IsNot Nothing Then
            Mplayer.SetSeek(player_trackbar.Value)
            btnStartPlay.Image = My.Resources.pauseplay1

            If Mplayer.PlayStatus = Mplayer.MediaStatus.Paused Then
                Mplayer.PlayStatus = Mplayer.MediaStatus.Playing
            End If
        End If

    End Sub

    ''' <summary>
    ''' The filter is "description|patterns", and ';' separates the two extensions so both file
    ''' types show. On OK the item switches to an external subtitle, and playback restarts to load
    ''' it.
    ''' </summary>
    Private Sub btnBrowseSubtitle_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseSubtitle.MyClick
        Try
            Dim oDialog As New OpenFileDialog
            With oDialog
                .Multiselect = False
                .Filter = Lang.commSupportedSubtitleFiles + "(*.srt,*.ass)|*.srt;*.ass"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim subtitlePath As String = .FileName
                    If li IsNot Nothing Then
                        _subtitle.subtitleFile = subtitlePath
                        _subtitle.useSubtitleID = False
                    End If

                    txtSubtitlePath.Content = subtitlePath
                    RestartPlay()
                End If
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returning True stops further processing of the key. Up and Down move the volume one step
    ''' within 0..10 and call TrackBarVolume_Scroll by hand, because setting Value from code does
    ''' not raise Scroll. M calls the mute handler with Nothing arguments, and Space calls
    ''' StartPlay. If an exception is caught and logged, the function returns the default, False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            ' Each key is judged alone; other keys go on to the focused box.
            bHandled = False
            Select Case keyData
                Case Keys.Up
                    If TrackBarVolume.Value < 10 Then
                        TrackBarVolume.Value += 1
                        TrackBarVolume_Scroll(Nothing, Nothing)
                    End If
                    bHandled = True

                Case Keys.Down
                    If TrackBarVolume.Value > 0 Then
                        TrackBarVolume.Value -= 1
                        TrackBarVolume_Scroll(Nothing, Nothing)
                    End If
                    bHandled = True
                Case Keys.Escape
                    Me.Close()
                    bHandled = True
                Case Keys.M
                    btnVolume_MouseDown(Nothing, Nothing)
                    bHandled = True
                Case Keys.Space
                    StartPlay()
                    bHandled = True
            End Select

            Return bHandled
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Each wheel event moves the volume one step whatever the Delta size. Any positive Delta goes
    ''' up, and zero or negative goes down, within 0..10.
    ''' </summary>
    Private Sub frmEditVideo_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        If e.Delta > 0 Then
            If TrackBarVolume.Value < 10 Then
                TrackBarVolume.Value += 1
                TrackBarVolume_Scroll(Nothing, Nothing)
            End If
        Else
            If TrackBarVolume.Value > 0 Then
                TrackBarVolume.Value -= 1
                TrackBarVolume_Scroll(Nothing, Nothing)
            End If
        End If
    End Sub

End Class
