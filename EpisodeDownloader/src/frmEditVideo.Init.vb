' Sets up and runs a media edit dialog: it translates and lays out the labels, fills the trim,
' crop, effect, subtitle and audio controls from the _trim, _crop, _effect, _subtitle and _audio
' settings, and drives an embedded player through Mplayer. frmEdit_Load sets everything up in a
' fixed order: texts and layout first, then the Init routines with the init flag raised, then
' playback starts, then the last used tab is restored, and finally init is cleared. Closing fades
' out first. The first FormClosing is cancelled and starts TimerOpacity, and the timer calls Close
' again once the form is nearly transparent. The hasVolume field is shared between the volume
' button handlers.
Imports EpisodeDownloader.Func
Imports System.Web
Imports EpisodeDownloader.Zenvitor

Partial Public Class frmEditVideo
    Inherits System.Windows.Forms.Form

#Region "语言设置 ChangeLanguageText()"

    ''' <summary>
    ''' All texts are assigned before any Left is computed, because the layout below places each
    ''' control from the preceding label's current Width.
    ''' </summary>
    Private Sub ChangeLanguageText()
        Me.Text = Lang.btnVideoEdit
        Me.MyForm1.Title = Me.Text

        Ctl_options_menu_Trim.MenuTitle = Lang.veTrim
        Ctl_options_menu_Crop.MenuTitle = Lang.veCrop
        Ctl_options_menu_Effect.MenuTitle = Lang.veEffect
        Ctl_options_menu_Subtitle.MenuTitle = Lang.veSubtitle

        cbTrim.Title = Lang.veEnableTrim
        cbCrop.Title = Lang.veEnableCrop
        cbEffect.Title = Lang.veEnableEffect
        cbSubtitle.Title = Lang.veEnableSubtitle

        '--------- trim -------------
        lblTrimStartTime.Text = Lang.veStartTime & MaoHao
        lblTrimEndTime.Text = Lang.veEndTime & MaoHao
        btnPlaySelection.Text = Lang.btnPlaySection
        lblDuration.Text = Lang.commDuration & MaoHao
        btnResetTrim.Text = Lang.btnReset

        '--start time
        dtpTrimStartTime.Left = lblTrimStartTime.Left + lblTrimStartTime.Width + 3
        lblTrimEndTime.Left = dtpTrimStartTime.Left + dtpTrimStartTime.Width + 20
        dtpTrimEndTime.Left = lblTrimEndTime.Left + lblTrimEndTime.Width + 3
        btnPlaySelection.Left = dtpTrimEndTime.Left + dtpTrimEndTime.Width + 10

        lblTrimDuration.Left = dtpTrimStartTime.Left

        '------------------------------------ Crop -------------------------------------
        Me.lblOriginalSize.Text = Lang.veOriginalSize & MaoHao
        Me.lblCropAreaSize.Text = Lang.veCropAreaSize & MaoHao
        Me.lblPositionCropArea.Text = Lang.vePositionCropArea & MaoHao
        Me.lblLeftMargin.Text = Lang.veLeftMargin & MaoHao
        Me.lblTopMargin.Text = Lang.veTopMargin & MaoHao
        Me.btnResetCrop.Text = Lang.btnReset

        ' lblOrginalSize and lblOriginalSize are two different controls. The first shows the size
        ' value and is placed right after the second, which holds the caption.
        lblOrginalSize.Left = lblOriginalSize.Left + lblOriginalSize.Width

        nudLeftMargin.Left = lblLeftMargin.Left + lblLeftMargin.Width + 3
        lblTopMargin.Left = nudLeftMargin.Left + nudLeftMargin.Width + 10
        nudTopMargin.Left = lblTopMargin.Left + lblTopMargin.Width + 3

        '-------------------- Effect
        lblContrast.Text = Lang.veContrast & MaoHao
        lblBrightness.Text = Lang.veBrightness & MaoHao
        lblSaturation.Text = Lang.veSaturation & MaoHao
        ' Builds a caption of the form "Delay(Seconds)" from the two translated words.
        lblDelay.Text = String.Format("{0}({1})", Lang.commDelay, Lang.commSeconds) & MaoHao
        nudAudioDelay.Left = lblDelay.Left + lblDelay.Width + 3
        ' Translated strings mark line breaks with [#NewLine#], which is replaced here by real
        ' line breaks.
        lblAudioDelayTips.Text = Lang.veDelayTips.Replace("[#NewLine#]", vbNewLine)
        btnResetEffect.Text = Lang.btnReset

        'trackber
        Dim max_width As Integer = Math.Max(lblContrast.Width, lblBrightness.Width)
        max_width = Math.Max(max_width, lblSaturation.Width)
        TrackBarcontrast.Left = lblContrast.Left + max_width
        TrackBarcontrast.Width = nudcontrast.Left - (lblContrast.Left + max_width)

        ' Brightness and saturation copy the contrast trackbar's geometry, so their layout relies
        ' on the numeric boxes beside them sharing nudcontrast's Left.
        TrackBarbrightness.Left = TrackBarcontrast.Left
        TrackBarbrightness.Width = TrackBarcontrast.Width

        TrackBarsaturation.Left = TrackBarcontrast.Left
        TrackBarsaturation.Width = TrackBarcontrast.Width

        '------------ Subtitle -------------
        rbSubtitlePlugIn.Title = Lang.vePlugIn & MaoHao
        rbSubtitleBuildIn.Title = Lang.veBuildIn & MaoHao
        lblFontName.Text = Lang.veFont & MaoHao
        lblCodePage.Text = Lang.veEncoding & MaoHao
        lblSubtitleSize.Text = Lang.commSize & MaoHao
        lblSubtitleDelay.Text = String.Format("{0}({1})", Lang.commDelay, Lang.commSeconds) & MaoHao
        lblSubtitlePos.Text = Lang.vePosition & MaoHao


        ' The subtitle option row is laid out right to left. nudSubtitlePos stays where it is, and
        ' each earlier control is placed padding pixels to the left of the next one.
        Dim padding As Integer = 5
        lblSubtitlePos.Left = nudSubtitlePos.Left - lblSubtitlePos.Width - padding
        nudSubtitleDelay.Left = lblSubtitlePos.Left - nudSubtitleDelay.Width - padding
        lblSubtitleDelay.Left = nudSubtitleDelay.Left - lblSubtitleDelay.Width - padding

        nudSubtitleSize.Left = lblSubtitleDelay.Left - nudSubtitleSize.Width - padding
        lblSubtitleSize.Left = nudSubtitleSize.Left - lblSubtitleSize.Width - padding

        ' The encoding and font combo boxes both stretch from the end of their label to the right
        ' edge of nudSubtitlePos, so their right edges line up with the row above.
        cbCodePage.Left = lblCodePage.Left + lblCodePage.Width
        cbCodePage.Width = nudSubtitlePos.Left + nudSubtitlePos.Width - cbCodePage.Left

        fontComboBoxSubtitle.Left = lblFontName.Left + lblFontName.Width
        fontComboBoxSubtitle.Width = nudSubtitlePos.Left + nudSubtitlePos.Width - fontComboBoxSubtitle.Left

        ' my_left is the right edge of the wider radio button, so the path box and the built-in
        ' track list start in the same column. The path box stops at the browse button, while the
        ' track list runs to the button's right edge.
        Dim my_left As Integer = rbSubtitleBuildIn.Left + Math.Max(rbSubtitleBuildIn.Width, rbSubtitlePlugIn.Width)
        txtSubtitlePath.Left = my_left + 3
        txtSubtitlePath.Width = btnBrowseSubtitle.Left - my_left - 3

        cbSubtitleBuildIn.Left = my_left + 3
        cbSubtitleBuildIn.Width = btnBrowseSubtitle.Left + btnBrowseSubtitle.Width - my_left - 3


        cbKeepAspect.Title = Lang.veKeepAspect
        btnCancel.Title = Lang.btnCancel
        btnOK.Title = Lang.btnOK

        Lang.Layout.Align2Right(Me.PanelBOTTOM, Me.btnCancel, Me.btnOK, Nothing, Nothing, Nothing)

    End Sub

#End Region

#Region "左边Options菜单 Navigation "

    ''' <summary>
    ''' One handler serves all four menu items. Every child of PanelLeftMenu is cast to
    ''' ctl_options_menu, so any other control type in that panel would make the loop throw. The
    ''' sender stays selected and is mapped to tab 0 to 3, and the choice is kept in li.LastMenuNav
    ''' for frmEdit_Load to restore.
    ''' </summary>
    Private Sub Ctl_options_menu_Trim_OptionsMenuClick(ByVal sender As ctl_options_menu) Handles Ctl_options_menu_Effect.OptionsMenuClick, _
        Ctl_options_menu_Subtitle.OptionsMenuClick, Ctl_options_menu_Trim.OptionsMenuClick, Ctl_options_menu_Crop.OptionsMenuClick

        For Each ctl As ctl_options_menu In PanelLeftMenu.Controls
            If (sender Is ctl) = False Then
                ctl.Selected = False
            End If
        Next

        sender.Selected = True

        If sender Is Ctl_options_menu_Trim Then
            TabControlActions.SelectedIndex = 0
            li.LastMenuNav = LastMenu.Trim
        End If

        If sender Is Ctl_options_menu_Crop Then
            TabControlActions.SelectedIndex = 1
            li.LastMenuNav = LastMenu.Crop
        End If

        If sender Is Ctl_options_menu_Effect Then
            TabControlActions.SelectedIndex = 2
            li.LastMenuNav = LastMenu.Effect
        End If

        If sender Is Ctl_options_menu_Subtitle Then
            TabControlActions.SelectedIndex = 3
            li.LastMenuNav = LastMenu.Subtitle
        End If

    End Sub

#End Region

#Region "入场、离开动画 TimerOpacity_Tick(),Me_Shown(),Me_Closing"

    ''' <summary>
    ''' The fade-in starts only after the form is shown, so it is already visible while its opacity
    ''' rises.
    ''' </summary>
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Opacity_Action = OpacityAction.Loading
        Me.TimerOpacity.Enabled = True
    End Sub

    ''' <summary>
    ''' Loading adds OpacityStep per tick and stops as soon as the next step would reach OpacityMax,
    ''' without assigning that last value. For example, with a step of 0.1 and a maximum of 1.0, the
    ''' opacity stays at 0.9. Closing lowers the opacity each tick and calls Close once it is at or
    ''' below one step, which re-enters Me_Closing with e.Cancel left False.
    ''' </summary>
    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Dim val As Double = 0
        Select Case Me.Opacity_Action
            Case OpacityAction.Loading
                val = Me.Opacity + Func.OpacityStep
                If val >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = val
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - Func.OpacityStep
                If Me.Opacity <= Func.OpacityStep Then

                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' This body runs on every FormClosing: once for the cancelled first attempt and again for the
    ''' Close issued by the timer. So the size and location are saved, playback is stopped and
    ''' players are killed more than once.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            Me.Opacity_Action = OpacityAction.Closing
            Me.TimerOpacity.Enabled = True
            ' While the form is still visibly opaque the close is cancelled so the timer can fade
            ' it first. Only a form already faded to one step or less closes at once.
            If Me.Opacity > Func.OpacityStep Then
                e.Cancel = True
            Else
                e.Cancel = False
            End If

            Config.SizeFrmEdit = Me.Size
            Config.LocationFrmEdit = Me.Location

            StopPlay()

            ' Every running process named Func.MplayerName is killed, not only the one this form
            ' started. An exception from Kill, for example when the process ends between the
            ' HasExited check and the call, is swallowed so the remaining processes are still
            ' handled.
            Dim all_mplayers() As Process = System.Diagnostics.Process.GetProcessesByName(Func.MplayerName)
            For Each player_process As Process In all_mplayers
                If player_process.HasExited = False Then
                    Try
                        player_process.Kill()
                    Catch ex As Exception

                    End Try
                End If
            Next

            ListItem.CheckSubtitleAfterVideoEdit()

            Tools.log(Mplayer.LogOutputData.ToString, True)
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Init Configurations"

    ''' <summary>
    ''' The pickers express times as a time of day on today's date. MinDate is midnight and MaxDate
    ''' is midnight plus the duration, so a picker's time of day equals an offset in seconds. If a
    ''' saved StartTime or EndTime lies beyond _duration, setting Value throws, the Catch logs it,
    ''' and cbTrim is left unset.
    ''' </summary>
    Private Sub InitTrim()

        Try
            Me.player_trackbar.Max = _duration
            ' A range kept from an earlier edit stays; an item not trimmed yet gets the whole length.
            If _trim.EndTime = 0 Then
                _trim.EndTime = _duration
                _trim.StartTime = 0
            End If
            ' Each string is built from today's year, month and day plus a formatted time, then
            ' parsed back with Date.Parse or CDate.
            Dim time1 As String = Now.Date.Year & "-" & Now.Date.Month & "-" & Now.Date.Day & " " & "00:00:00"
            Dim time2 As String = Now.Date.Year & "-" & Now.Date.Month & "-" & Now.Date.Day _
        & " " & Tools.FormatTimeFromSecondsToHHMMSS(_duration)

            Dim time3 As String = Now.Date.Year & "-" & Now.Date.Month & "-" & Now.Date.Day _
                    & " " & Tools.FormatTimeFromSecondsToHHMMSS(_trim.StartTime)

            Dim time4 As String = Now.Date.Year & "-" & Now.Date.Month & "-" & Now.Date.Day _
             & " " & Tools.FormatTimeFromSecondsToHHMMSS(_trim.EndTime)


            Me.dtpTrimStartTime.MinDate = Date.Parse(time1)
            Me.dtpTrimStartTime.MaxDate = Date.Parse(time2)
            Me.dtpTrimStartTime.Value = CDate(time3)


            Me.dtpTrimEndTime.MinDate = Date.Parse(time1)
            Me.dtpTrimEndTime.MaxDate = Date.Parse(time2)
            Me.dtpTrimEndTime.Value = CDate(time4)

            ' The whole length, on the pickers' date base, is kept for Reset.
            _trim.StartTime_DateTimePicker = Date.Parse(time1)
            _trim.EndTime_DateTimePicker = Date.Parse(time2)

            Me.cbTrim.Checked = _trim.Enabled

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Audio-only media gets crop switched off and its checkbox disabled. Otherwise the four
    ''' numeric boxes are capped at the frame size, and the player receives _crop and is initialised
    ''' before the boxes get their values.
    ''' </summary>
    Private Sub InitCrop()

        Try
            If li.MediaFileType <> Zenvitor.Mplayer.MediaFileType.AudioOnly Then

                Me.cbCrop.Checked = _crop.Enabled

                Me.lblOrginalSize.Text = _video_width & "x" & _video_height
                Me.nudCropAreaWidth.Max = _video_width
                Me.nudCropAreaHeight.Max = _video_height
                Me.nudLeftMargin.Max = _video_width
                Me.nudTopMargin.Max = _video_height

                player.ShowCrop = _crop.Enabled
                player.cInfo = _crop
                player.Init()

                If _crop.Enabled Then
                    Me.nudCropAreaWidth.Value = _crop.Width
                    Me.nudCropAreaHeight.Value = _crop.Height
                    Me.nudLeftMargin.Value = _crop.Left
                    Me.nudTopMargin.Value = _crop.Top

                Else
                    Me.nudCropAreaWidth.Value = _video_width
                    Me.nudCropAreaHeight.Value = _video_height
                    Me.nudLeftMargin.Value = 0
                    Me.nudTopMargin.Value = 0
                End If
            Else
                Me.cbCrop.Checked = False
                Me.cbCrop.Enabled = False
            End If

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Effect values are restored only when the saved effect is enabled. Otherwise the trackbars
    ''' and the audio delay keep the values they already hold, and audio-only media gets the effect
    ''' option disabled.
    ''' </summary>
    Private Sub InitEffect()

        Try
            If li.MediaFileType <> Zenvitor.Mplayer.MediaFileType.AudioOnly Then
                Me.cbEffect.Checked = _effect.Enabled
                If _effect.Enabled Then
                    Me.TrackBarbrightness.Value = _effect.Brightness
                    Me.TrackBarcontrast.Value = _effect.Contrast
                    Me.TrackBarsaturation.Value = _effect.Saturation
                    Me.nudAudioDelay.Value = _effect.AudioDelay

                End If
            Else
                Me.cbEffect.Checked = False
                Me.cbEffect.Enabled = False
            End If

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' The font list is read once and cached in Config.AllFonts for later openings. Each entry is
    ''' split on '#' and only the first part is shown. Each entry adds exactly one item after Clear,
    ''' so item index i matches list index i, and the font matching _subtitle.FontName can be
    ''' selected by i.
    ''' </summary>
    Private Sub InitSubtitls()

        Try

            Me.fontComboBoxSubtitle.BeginUpdate()
            Me.fontComboBoxSubtitle.Items.Clear()

            If Config.AllFonts Is Nothing Then
                Config.AllFonts = New ArrayList
                Config.AllFonts = Tools.GetFonts()
            End If

            Dim font_names() As String
            Dim font_name As String = ""

            For i As Integer = 0 To Config.AllFonts.Count - 1

                font_names = Config.AllFonts.Item(i).ToString.Split(Convert.ToChar("#"))

                font_name = font_names(0)
                Me.fontComboBoxSubtitle.Items.Add(font_name)

                If font_name = _subtitle.FontName Then
                    Me.fontComboBoxSubtitle.SelectedIndex = i
                End If

            Next

            Me.fontComboBoxSubtitle.EndUpdate()

            '避免字体间隔空白
            If Me.fontComboBoxSubtitle.Text = "" And Me.fontComboBoxSubtitle.Items.Count > 0 Then
                Me.fontComboBoxSubtitle.SelectedIndex = 0
            End If


            GetSystemCodePage_And_SetDefaultSubtitleCodePage()
            If li.MediaFileType <> Zenvitor.Mplayer.MediaFileType.AudioOnly Then
                Me.cbSubtitle.Checked = _subtitle.Enabled
                ' Each embedded track is listed as "kind, title, codec". A missing title falls
                ' back to the language string, and if that is empty too the entry is just "kind,
                ' codec". For example, an empty title with language English and codec UTF-8 gives
                ' "<kind>, English, UTF-8".
                If MI.TextCount > 0 Then
                    Me.cbSubtitleBuildIn.Items.Clear()
                    Dim title, codec, type, language_str, tmp_title As String
                    Dim sub_info As String = ""
                    For i As Integer = 0 To MI.TextCount - 1
                        title = MI.Text(i).Title
                        codec = MI.Text(i).Codec
                        type = MI.Text(i).StreamKindID
                        language_str = MI.Text(i).LanguageString

                        tmp_title = title
                        If tmp_title = "" Then
                            tmp_title = language_str
                        End If

                        sub_info = String.Format("{0}, {1}, {2}", type, tmp_title, codec)
                        If tmp_title = "" Then
                            sub_info = String.Format("{0}, {1}", type, codec)
                        End If

                        Me.cbSubtitleBuildIn.Items.Add(sub_info)
                    Next

                    If _subtitle.Enabled Then
                        If _subtitle.UseSubtitleID Then
                            ' SubtitleID is used directly as the list index, so it must be between
                            ' 0 and TextCount - 1. Otherwise setting it throws, and the Catch
                            ' skips the delay, size and position values below.
                            Me.cbSubtitleBuildIn.SelectedIndex = _subtitle.SubtitleID
                            Me.rbSubtitleBuildIn.Enabled = True
                            Me.rbSubtitleBuildIn.Checked = True
                        Else
                            Me.cbSubtitleBuildIn.SelectedIndex = 0
                            Me.rbSubtitlePlugIn.Enabled = True
                            Me.rbSubtitlePlugIn.Checked = True
                            Me.txtSubtitlePath.Content = _subtitle.SubtitleFile
                        End If
                    Else
                        Me.rbSubtitleBuildIn.Enabled = True
                        Me.rbSubtitleBuildIn.Checked = True
                        Me.cbSubtitleBuildIn.SelectedIndex = 0
                    End If
                Else
                    Me.rbSubtitleBuildIn.Enabled = False
                    Me.rbSubtitleBuildIn.Checked = False
                    Me.cbSubtitleBuildIn.Enabled = False
                    Me.rbSubtitlePlugIn.Enabled = True
                    Me.rbSubtitlePlugIn.Checked = True

                    Me.txtSubtitlePath.Enabled = True
                    Me.btnBrowseSubtitle.Enabled = True

                    If _subtitle.Enabled Then
                        Me.rbSubtitlePlugIn.Enabled = True
                        Me.rbSubtitlePlugIn.Checked = True
                        Me.txtSubtitlePath.Content = _subtitle.SubtitleFile
                    End If
                End If

                ' Delay, size and position are restored for any video, whether or not subtitles
                ' are enabled.
                Me.nudSubtitleDelay.Value = _subtitle.Delay
                Me.nudSubtitleSize.Value = _subtitle.Size
                Me.nudSubtitlePos.Value = _subtitle.Pos
            Else
                Me.cbSubtitle.Checked = False
                Me.cbSubtitle.Enabled = False

            End If

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' The volume button and slider are enabled only when _audio.Enable is set.
    ''' </summary>
    Private Sub InitAudio()

        Try
            With _audio
                If Not .Enable Then
                    Me.btnVolume.Enabled = False
                    Me.TrackBarVolume.Enabled = False

                Else

                    Me.btnVolume.Enabled = True
                    Me.TrackBarVolume.Enabled = True
                End If
            End With

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' init stays True while the Init routines set the checkboxes, so cbTrim_CheckedChanged does
    ''' not write back into _trim during loading. Mplayer must be taken from player before any
    ''' playback call. An exception before init is cleared leaves it True, and later trim checkbox
    ''' changes are then ignored.
    ''' </summary>
    Private Sub frmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Me.Icon = My.Resources.logo
            llShowLogs.Visible = App.Debug

            Me.ChangeLanguageText()

            Me.player.MediaInfo = MI
            Mplayer = player.Mplayer

            Me.cbKeepAspect.Checked = True
            init = True
            Me.InitTrim()
            Me.InitCrop()
            Me.InitEffect()
            Me.InitSubtitls()
            Me.InitAudio()

            ' Playback starts at once with the restored settings. A disabled subtitle is closed
            ' right after Play, since the arguments are built from _subtitle whatever its Enabled
            ' state.
            With Mplayer
                .CreatMplayerArguments(MI, _effect, _subtitle, _audio, _crop, False)
                .Play()
                If Not _subtitle.Enabled Then
                    .CloseSubtitle()
                End If
                Me.btnStartPlay.Image = My.Resources.pauseplay1

            End With

            Select Case li.LastMenuNav
                Case LastMenu.Trim
                    Me.Ctl_options_menu_Trim.Selected = True
                Case LastMenu.Crop
                    Me.Ctl_options_menu_Crop.Selected = True
                Case LastMenu.Effect
                    Me.Ctl_options_menu_Effect.Selected = True
                Case LastMenu.Subtitle
                    Me.Ctl_options_menu_Subtitle.Selected = True
            End Select
            ' The LastMenu value is used directly as a tab index, so Trim, Crop, Effect and
            ' Subtitle must keep the numeric order of the tabs.
            Me.TabControlActions.SelectedIndex = li.LastMenuNav

            ' Each panel is enabled from its checkbox only after all Init routines have run, so
            ' the panels reflect the final restored state.
            Me.PanelTrim.Enabled = Me.cbTrim.Checked

            Me.PanelCrop.Enabled = Me.cbCrop.Checked
            player.ShowCrop = Me.cbCrop.Checked

            Me.PanelEffect.Enabled = Me.cbEffect.Checked

            Me.PanelSubtitle.Enabled = Me.cbSubtitle.Checked

            Me.Refresh()

            init = False

            ' 最大化时不遮挡任务栏
            Me.MaximizedBounds = Screen.PrimaryScreen.WorkingArea

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try


    End Sub

    ''' <summary>
    ''' The player restarts only when an external subtitle file is set or the built-in track is
    ''' chosen. The current trackbar position is saved, the arguments are rebuilt from the current
    ''' settings, playback is restarted, and the player seeks back to that position.
    ''' </summary>
    Private Sub RestartPlay()
        Try
            Dim current_play_time As Integer
            If Not Mplayer Is Nothing Then
                If (_subtitle.SubtitleFile <> "" Or rbSubtitleBuildIn.Checked) Then
                    current_play_time = Me.player_trackbar.Value

                    Mplayer.CreatMplayerArguments(MI, _effect, _subtitle, _audio, _crop, False)

                    ' Stopping first means StartPlay starts a fresh playback rather than toggling
                    ' pause, as its Paused and Playing branches would.
                    StopPlay()
                    StartPlay()

                    Mplayer.SetSeek(current_play_time)

                    TrackBarVolume.Value = TrackBarVolume.Value '设置音量
                    ' The chosen built-in track is applied again after the restart, using its list
                    ' index as the subtitle ID.
                    If rbSubtitleBuildIn.Checked Then
                        Mplayer.SetSubtitleID(cbSubtitleBuildIn.SelectedIndex)
                    End If
                End If
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Changing the keep-aspect option resets the crop area in the player, so the crop frame is
    ''' redrawn under the new aspect rule.
    ''' </summary>
    Private Sub cbKeepAspect_CheckedChanged(ByVal sender As ctl_checkbox, ByVal e As System.EventArgs) Handles cbKeepAspect.CheckedChanged
        player.KeepAspect = Me.cbKeepAspect.Checked
        player.ResetCrop(True)
    End Sub

#End Region

#Region "播放控制"

    ''' <summary>
    ''' The player reports each second played. Reaching time 0 while stopped disables the stop
    ''' button and the trackbar and enables play, so the controls match a stopped player.
    ''' </summary>
    Private Sub Ctl_player1_ShowPlayedTime(ByVal sender As ctl_player, ByVal time_sec As Integer, ByVal time_str As String) Handles player.ShowPlayedTime

        Try
            If Not Mplayer Is Nothing Then

                Me.lblPlayedTime.Text = time_str
                Me.player_trackbar.Value = time_sec


                If time_sec = 0 _
                    And Mplayer.PlayStatus = Zenvitor.Mplayer.MediaStatus.Stopped _
                Then
                    Me.btnStopPlay.Enabled = False
                    Me.btnStartPlay.Enabled = True
                    Me.player_trackbar.Enabled = False

                End If

            End If

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' StopPlay has no Nothing check or Try of its own, so callers need Mplayer already assigned,
    ''' as frmEdit_Load does. Me_Closing calls it inside its own Try.
    ''' </summary>
    Private Sub StopPlay()

        Mplayer.Stop()
        Me.btnStartPlay.Image = My.Resources.play_1
        Me.player_trackbar.Enabled = False

    End Sub

    ''' <summary>
    ''' The play button toggles. Paused and Playing both call Pause, and the icon shows which way it
    ''' went. Only Stopped rebuilds the arguments, adding the extra value 100, and starts a new
    ''' playback.
    ''' </summary>
    Private Sub StartPlay()

        Try
            Select Case Mplayer.PlayStatus
                Case Zenvitor.Mplayer.MediaStatus.Paused
                    Mplayer.Pause()
                    Me.btnStartPlay.Image = My.Resources.pauseplay1
                Case Zenvitor.Mplayer.MediaStatus.Playing
                    Mplayer.Pause()
                    Me.btnStartPlay.Image = My.Resources.play_1
                Case Zenvitor.Mplayer.MediaStatus.Stopped
                    Mplayer.CreatMplayerArguments(MI, _effect, _subtitle, _audio, _crop, False, 100)
                    Mplayer.Play()
                    Me.btnStartPlay.Image = My.Resources.pauseplay1
            End Select

            Me.player_trackbar.Enabled = True
            Me.btnStopPlay.Enabled = True

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try


    End Sub

    ''' <summary>
    ''' Seeking is ignored while stopped, because there is no running playback to move.
    ''' </summary>
    Private Sub TrimBar1_ValueChanged(ByVal value As Integer)

        Try
            If Not Mplayer Is Nothing Then
                If Mplayer.PlayStatus <> Zenvitor.Mplayer.MediaStatus.Stopped Then
                    Mplayer.SetSeek(player_trackbar.Value)
                End If
            End If

        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try

    End Sub

    Private Sub btnStopPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopPlay.Click
        StopPlay()
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartPlay.Click
        StartPlay()
    End Sub

    ''' <summary>
    ''' hasVolume is flipped locally on each SetMute call rather than read back from Mplayer, so it
    ''' stays correct only while every mute goes through this handler.
    ''' </summary>
    Private Sub btnVolume_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnVolume.MouseDown
        If Not Mplayer Is Nothing Then
            Mplayer.SetMute()
            hasVolume = Not hasVolume
            If Not hasVolume Then
                btnVolume.Image = My.Resources.volume_no_down
            Else
                btnVolume.Image = My.Resources.volume_down
            End If
        End If
    End Sub

    ''' <summary>
    ''' The hover images follow hasVolume, so the button shows the muted or unmuted look that
    ''' matches the last toggle.
    ''' </summary>
    Private Sub btnVolume_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVolume.MouseEnter
        If Not hasVolume Then
            btnVolume.Image = My.Resources.volume_no_enter
        Else
            btnVolume.Image = My.Resources.volume_enter
        End If

    End Sub

    Private Sub btnVolume_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVolume.MouseLeave
        If Not hasVolume Then
            btnVolume.Image = My.Resources.volume_no
        Else
            btnVolume.Image = My.Resources.volume_normal
        End If
    End Sub

    ''' <summary>
    ''' The slider value is scaled by 10 before it is passed on, so 7 becomes 70. The icon here
    ''' follows Mplayer.isMute rather than hasVolume.
    ''' </summary>
    Private Sub TrackBarVolume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarVolume.Scroll
        Try
            If Not Mplayer Is Nothing Then
                Mplayer.SetVolume(TrackBarVolume.Value * 10)
                If Mplayer.isMute Then
                    btnVolume.Image = My.Resources.volume_no
                Else
                    btnVolume.Image = My.Resources.volume_normal
                End If
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

#End Region

#Region "Trim"


    ''' <summary>
    ''' Changes are ignored while loading and when _trim is Nothing. Otherwise the reset button, the
    ''' trim panel and _trim.Enabled all follow the checkbox.
    ''' </summary>
    Private Sub cbTrim_CheckedChanged(ByVal sender As ctl_checkbox, ByVal e As System.EventArgs) Handles cbTrim.CheckedChanged
        If Not init Then
            If Not _trim Is Nothing Then
                Me.btnResetTrim.isEnabled = Me.cbTrim.Checked
                PanelTrim.Enabled = cbTrim.Checked
                _trim.Enabled = cbTrim.Checked
            End If
        End If
    End Sub

#End Region

End Class
