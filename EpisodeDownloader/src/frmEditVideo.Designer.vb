Partial Class frmEditVideo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditVideo))
        Me.llShowLogs = New System.Windows.Forms.LinkLabel()
        Me.PanelControl = New System.Windows.Forms.Panel()
        Me.player_trackbar = New EpisodeDownloader.ctl_player_trackbar()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.btnStopPlay = New System.Windows.Forms.PictureBox()
        Me.btnStartPlay = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.btnVolume = New System.Windows.Forms.PictureBox()
        Me.TrackBarVolume = New EpisodeDownloader.myVolume()
        Me.lblPlayedTime = New System.Windows.Forms.Label()
        Me.PanelBG = New System.Windows.Forms.Panel()
        Me.Ctl_line_v1 = New EpisodeDownloader.ctl_line_v()
        Me.PanelRight = New System.Windows.Forms.Panel()
        Me.TabControlActions = New System.Windows.Forms.TabControl()
        Me.TabPageTrim = New System.Windows.Forms.TabPage()
        Me.cbTrim = New EpisodeDownloader.ctl_checkbox()
        Me.PanelTrim = New System.Windows.Forms.Panel()
        Me.btnResetTrim = New EpisodeDownloader.ctl_button()
        Me.btnPlaySelection = New EpisodeDownloader.ctl_button()
        Me.dtpTrimEndTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpTrimStartTime = New System.Windows.Forms.DateTimePicker()
        Me.lblTrimDuration = New System.Windows.Forms.Label()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblTrimStartTime = New System.Windows.Forms.Label()
        Me.lblTrimEndTime = New System.Windows.Forms.Label()
        Me.TabPageCrop = New System.Windows.Forms.TabPage()
        Me.cbCrop = New EpisodeDownloader.ctl_checkbox()
        Me.PanelCrop = New System.Windows.Forms.Panel()
        Me.nudTopMargin = New EpisodeDownloader.ctl_numeric_up_down()
        Me.nudLeftMargin = New EpisodeDownloader.ctl_numeric_up_down()
        Me.btnResetCrop = New EpisodeDownloader.ctl_button()
        Me.nudCropAreaHeight = New EpisodeDownloader.ctl_numeric_up_down()
        Me.nudCropAreaWidth = New EpisodeDownloader.ctl_numeric_up_down()
        Me.lblTopMargin = New System.Windows.Forms.Label()
        Me.lblOriginalSize = New System.Windows.Forms.Label()
        Me.lblLeftMargin = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCropAreaSize = New System.Windows.Forms.Label()
        Me.lblPositionCropArea = New System.Windows.Forms.Label()
        Me.lblOrginalSize = New System.Windows.Forms.Label()
        Me.TabPageEffects = New System.Windows.Forms.TabPage()
        Me.cbEffect = New EpisodeDownloader.ctl_checkbox()
        Me.PanelEffect = New System.Windows.Forms.Panel()
        Me.btnResetEffect = New EpisodeDownloader.ctl_button()
        Me.nudAudioDelay = New EpisodeDownloader.ctl_numeric_up_down()
        Me.nudsaturation = New EpisodeDownloader.ctl_numeric_up_down()
        Me.nudbrightness = New EpisodeDownloader.ctl_numeric_up_down()
        Me.nudcontrast = New EpisodeDownloader.ctl_numeric_up_down()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lblAudioDelayTips = New System.Windows.Forms.Label()
        Me.lblDelay = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lblContrast = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblBrightness = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblSaturation = New System.Windows.Forms.Label()
        Me.TrackBarcontrast = New System.Windows.Forms.TrackBar()
        Me.TrackBarbrightness = New System.Windows.Forms.TrackBar()
        Me.TrackBarsaturation = New System.Windows.Forms.TrackBar()
        Me.TabPageSubtitles = New System.Windows.Forms.TabPage()
        Me.cbSubtitle = New EpisodeDownloader.ctl_checkbox()
        Me.PanelSubtitle = New System.Windows.Forms.Panel()
        Me.nudSubtitlePos = New EpisodeDownloader.ctl_numeric_up_down()
        Me.nudSubtitleDelay = New EpisodeDownloader.ctl_numeric_up_down()
        Me.nudSubtitleSize = New EpisodeDownloader.ctl_numeric_up_down()
        Me.cbCodePage = New EpisodeDownloader.ctl_combox()
        Me.fontComboBoxSubtitle = New EpisodeDownloader.ctl_combox()
        Me.cbSubtitleBuildIn = New EpisodeDownloader.ctl_combox()
        Me.btnBrowseSubtitle = New EpisodeDownloader.ctl_button()
        Me.txtSubtitlePath = New EpisodeDownloader.ctl_textbox()
        Me.rbSubtitleBuildIn = New EpisodeDownloader.ctl_checkbox()
        Me.rbSubtitlePlugIn = New EpisodeDownloader.ctl_checkbox()
        Me.llCodePageHelp = New System.Windows.Forms.LinkLabel()
        Me.lblSubtitlePos = New System.Windows.Forms.Label()
        Me.lblCodePage = New System.Windows.Forms.Label()
        Me.lblSubtitleSize = New System.Windows.Forms.Label()
        Me.lblSubtitleDelay = New System.Windows.Forms.Label()
        Me.lblFontName = New System.Windows.Forms.Label()
        Me.PanelLeftMenu = New System.Windows.Forms.Panel()
        Me.Ctl_options_menu_Subtitle = New EpisodeDownloader.ctl_options_menu()
        Me.Ctl_options_menu_Effect = New EpisodeDownloader.ctl_options_menu()
        Me.Ctl_options_menu_Crop = New EpisodeDownloader.ctl_options_menu()
        Me.Ctl_options_menu_Trim = New EpisodeDownloader.ctl_options_menu()
        Me.PanelBOTTOM = New System.Windows.Forms.Panel()
        Me.Ctl_panel1 = New EpisodeDownloader.ctl_panel()
        Me.PanelPlayer = New System.Windows.Forms.Panel()
        Me.player = New EpisodeDownloader.ctl_player()
        Me.PanelTOP = New System.Windows.Forms.Panel()
        Me.Ctl_panel2 = New EpisodeDownloader.ctl_panel()
        Me.btnResize = New System.Windows.Forms.PictureBox()
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.cbKeepAspect = New EpisodeDownloader.ctl_checkbox()
        Me.btnOK = New EpisodeDownloader.ctl_button()
        Me.btnCancel = New EpisodeDownloader.ctl_button()
        Me.MyForm1 = New EpisodeDownloader.myForm()
        Me.PanelControl.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStopPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStartPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBG.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.TabControlActions.SuspendLayout()
        Me.TabPageTrim.SuspendLayout()
        Me.PanelTrim.SuspendLayout()
        Me.TabPageCrop.SuspendLayout()
        Me.PanelCrop.SuspendLayout()
        Me.TabPageEffects.SuspendLayout()
        Me.PanelEffect.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarcontrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarbrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarsaturation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSubtitles.SuspendLayout()
        Me.PanelSubtitle.SuspendLayout()
        Me.PanelLeftMenu.SuspendLayout()
        Me.PanelBOTTOM.SuspendLayout()
        Me.PanelPlayer.SuspendLayout()
        Me.PanelTOP.SuspendLayout()
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'llShowLogs
        '
        Me.llShowLogs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.llShowLogs.AutoSize = True
        Me.llShowLogs.LinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.llShowLogs.Location = New System.Drawing.Point(173, 734)
        Me.llShowLogs.Name = "llShowLogs"
        Me.llShowLogs.Size = New System.Drawing.Size(55, 13)
        Me.llShowLogs.TabIndex = 123
        Me.llShowLogs.TabStop = True
        Me.llShowLogs.Text = "Show logs"
        '
        'PanelControl
        '
        Me.PanelControl.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.PanelControl.BackgroundImage = My.Resources.Resources.player_control_bg
        Me.PanelControl.Controls.Add(Me.player_trackbar)
        Me.PanelControl.Controls.Add(Me.PictureBox7)
        Me.PanelControl.Controls.Add(Me.PictureBox6)
        Me.PanelControl.Controls.Add(Me.btnStopPlay)
        Me.PanelControl.Controls.Add(Me.btnStartPlay)
        Me.PanelControl.Controls.Add(Me.PictureBox5)
        Me.PanelControl.Controls.Add(Me.btnVolume)
        Me.PanelControl.Controls.Add(Me.TrackBarVolume)
        Me.PanelControl.Controls.Add(Me.lblPlayedTime)
        Me.PanelControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl.Location = New System.Drawing.Point(0, 541)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(896, 20)
        Me.PanelControl.TabIndex = 7
        '
        'player_trackbar
        '
        Me.player_trackbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.player_trackbar.BackColor = System.Drawing.Color.Black
        Me.player_trackbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.player_trackbar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.player_trackbar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.player_trackbar.Location = New System.Drawing.Point(58, 6)
        Me.player_trackbar.Max = 100
        Me.player_trackbar.Min = 0
        Me.player_trackbar.Name = "player_trackbar"
        Me.player_trackbar.Size = New System.Drawing.Size(639, 8)
        Me.player_trackbar.TabIndex = 124
        Me.player_trackbar.Value = 20
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.Image = My.Resources.Resources.player_control_line
        Me.PictureBox7.Location = New System.Drawing.Point(20, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(2, 20)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 130
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox6.Image = My.Resources.Resources.player_control_line
        Me.PictureBox6.Location = New System.Drawing.Point(47, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(2, 20)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 129
        Me.PictureBox6.TabStop = False
        '
        'btnStopPlay
        '
        Me.btnStopPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStopPlay.BackColor = System.Drawing.Color.Transparent
        Me.btnStopPlay.Image = My.Resources.Resources.stopplay1
        Me.btnStopPlay.Location = New System.Drawing.Point(21, 0)
        Me.btnStopPlay.Name = "btnStopPlay"
        Me.btnStopPlay.Size = New System.Drawing.Size(22, 20)
        Me.btnStopPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStopPlay.TabIndex = 128
        Me.btnStopPlay.TabStop = False
        '
        'btnStartPlay
        '
        Me.btnStartPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStartPlay.Image = My.Resources.Resources.play_1
        Me.btnStartPlay.Location = New System.Drawing.Point(1, 0)
        Me.btnStartPlay.Name = "btnStartPlay"
        Me.btnStartPlay.Size = New System.Drawing.Size(21, 20)
        Me.btnStartPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStartPlay.TabIndex = 127
        Me.btnStartPlay.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.Image = My.Resources.Resources.player_control_line
        Me.PictureBox5.Location = New System.Drawing.Point(809, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(2, 20)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 126
        Me.PictureBox5.TabStop = False
        '
        'btnVolume
        '
        Me.btnVolume.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVolume.Image = My.Resources.Resources.volume_normal
        Me.btnVolume.Location = New System.Drawing.Point(816, 0)
        Me.btnVolume.Name = "btnVolume"
        Me.btnVolume.Size = New System.Drawing.Size(22, 20)
        Me.btnVolume.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnVolume.TabIndex = 125
        Me.btnVolume.TabStop = False
        '
        'TrackBarVolume
        '
        Me.TrackBarVolume.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBarVolume.BackgroundImage = CType(resources.GetObject("TrackBarVolume.BackgroundImage"), System.Drawing.Image)
        Me.TrackBarVolume.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBarVolume.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TrackBarVolume.Location = New System.Drawing.Point(848, 7)
        Me.TrackBarVolume.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TrackBarVolume.Name = "TrackBarVolume"
        Me.TrackBarVolume.Size = New System.Drawing.Size(41, 8)
        Me.TrackBarVolume.TabIndex = 124
        Me.TrackBarVolume.Value = 10
        '
        'lblPlayedTime
        '
        Me.lblPlayedTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayedTime.AutoSize = True
        Me.lblPlayedTime.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayedTime.ForeColor = System.Drawing.Color.Silver
        Me.lblPlayedTime.Location = New System.Drawing.Point(701, 3)
        Me.lblPlayedTime.Name = "lblPlayedTime"
        Me.lblPlayedTime.Size = New System.Drawing.Size(105, 13)
        Me.lblPlayedTime.TabIndex = 11
        Me.lblPlayedTime.Text = "00:02:22 / 01:54:34"
        '
        'PanelBG
        '
        Me.PanelBG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBG.Controls.Add(Me.Ctl_line_v1)
        Me.PanelBG.Controls.Add(Me.PanelRight)
        Me.PanelBG.Controls.Add(Me.PanelLeftMenu)
        Me.PanelBG.Location = New System.Drawing.Point(2, 2)
        Me.PanelBG.Name = "PanelBG"
        Me.PanelBG.Size = New System.Drawing.Size(896, 112)
        Me.PanelBG.TabIndex = 0
        '
        'Ctl_line_v1
        '
        Me.Ctl_line_v1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_line_v1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Ctl_line_v1.Location = New System.Drawing.Point(124, 0)
        Me.Ctl_line_v1.Name = "Ctl_line_v1"
        Me.Ctl_line_v1.Size = New System.Drawing.Size(3, 112)
        Me.Ctl_line_v1.TabIndex = 4
        '
        'PanelRight
        '
        Me.PanelRight.Controls.Add(Me.TabControlActions)
        Me.PanelRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRight.Location = New System.Drawing.Point(124, 0)
        Me.PanelRight.Name = "PanelRight"
        Me.PanelRight.Size = New System.Drawing.Size(772, 112)
        Me.PanelRight.TabIndex = 3
        '
        'TabControlActions
        '
        Me.TabControlActions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlActions.Controls.Add(Me.TabPageTrim)
        Me.TabControlActions.Controls.Add(Me.TabPageCrop)
        Me.TabControlActions.Controls.Add(Me.TabPageEffects)
        Me.TabControlActions.Controls.Add(Me.TabPageSubtitles)
        Me.TabControlActions.Location = New System.Drawing.Point(-11, -26)
        Me.TabControlActions.Name = "TabControlActions"
        Me.TabControlActions.SelectedIndex = 0
        Me.TabControlActions.Size = New System.Drawing.Size(821, 158)
        Me.TabControlActions.TabIndex = 0
        '
        'TabPageTrim
        '
        Me.TabPageTrim.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TabPageTrim.Controls.Add(Me.cbTrim)
        Me.TabPageTrim.Controls.Add(Me.PanelTrim)
        Me.TabPageTrim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPageTrim.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTrim.Name = "TabPageTrim"
        Me.TabPageTrim.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTrim.Size = New System.Drawing.Size(813, 132)
        Me.TabPageTrim.TabIndex = 0
        Me.TabPageTrim.Text = "Trim"
        '
        'cbTrim
        '
        Me.cbTrim.AutoSize = True
        Me.cbTrim.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbTrim.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTrim.Location = New System.Drawing.Point(25, 10)
        Me.cbTrim.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbTrim.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbTrim.Name = "cbTrim"
        Me.cbTrim.Size = New System.Drawing.Size(98, 17)
        Me.cbTrim.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbTrim.TabIndex = 121
        Me.cbTrim.Title = "Enable Trim"
        '
        'PanelTrim
        '
        Me.PanelTrim.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTrim.BackColor = System.Drawing.Color.Transparent
        Me.PanelTrim.Controls.Add(Me.btnResetTrim)
        Me.PanelTrim.Controls.Add(Me.btnPlaySelection)
        Me.PanelTrim.Controls.Add(Me.dtpTrimEndTime)
        Me.PanelTrim.Controls.Add(Me.dtpTrimStartTime)
        Me.PanelTrim.Controls.Add(Me.lblTrimDuration)
        Me.PanelTrim.Controls.Add(Me.lblDuration)
        Me.PanelTrim.Controls.Add(Me.lblTrimStartTime)
        Me.PanelTrim.Controls.Add(Me.lblTrimEndTime)
        Me.PanelTrim.ForeColor = System.Drawing.Color.Silver
        Me.PanelTrim.Location = New System.Drawing.Point(25, 33)
        Me.PanelTrim.Name = "PanelTrim"
        Me.PanelTrim.Size = New System.Drawing.Size(811, 78)
        Me.PanelTrim.TabIndex = 9
        '
        'btnResetTrim
        '
        Me.btnResetTrim.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetTrim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnResetTrim.IsAutoSize = True
        Me.btnResetTrim.isEnabled = True
        Me.btnResetTrim.Location = New System.Drawing.Point(666, 45)
        Me.btnResetTrim.Name = "btnResetTrim"
        Me.btnResetTrim.Size = New System.Drawing.Size(75, 24)
        Me.btnResetTrim.TabIndex = 125
        Me.btnResetTrim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnResetTrim.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetTrim.Title = "Reset"
        '
        'btnPlaySelection
        '
        Me.btnPlaySelection.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPlaySelection.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlaySelection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnPlaySelection.IsAutoSize = True
        Me.btnPlaySelection.isEnabled = True
        Me.btnPlaySelection.Location = New System.Drawing.Point(370, 9)
        Me.btnPlaySelection.Name = "btnPlaySelection"
        Me.btnPlaySelection.Size = New System.Drawing.Size(95, 24)
        Me.btnPlaySelection.TabIndex = 124
        Me.btnPlaySelection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPlaySelection.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlaySelection.Title = "Play section"
        '
        'dtpTrimEndTime
        '
        Me.dtpTrimEndTime.CustomFormat = "HH:mm:ss"
        Me.dtpTrimEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTrimEndTime.Location = New System.Drawing.Point(273, 9)
        Me.dtpTrimEndTime.Name = "dtpTrimEndTime"
        Me.dtpTrimEndTime.ShowUpDown = True
        Me.dtpTrimEndTime.Size = New System.Drawing.Size(82, 21)
        Me.dtpTrimEndTime.TabIndex = 122
        '
        'dtpTrimStartTime
        '
        Me.dtpTrimStartTime.CalendarMonthBackground = System.Drawing.Color.Gray
        Me.dtpTrimStartTime.CustomFormat = "HH:mm:ss"
        Me.dtpTrimStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTrimStartTime.Location = New System.Drawing.Point(89, 9)
        Me.dtpTrimStartTime.Name = "dtpTrimStartTime"
        Me.dtpTrimStartTime.ShowUpDown = True
        Me.dtpTrimStartTime.Size = New System.Drawing.Size(91, 21)
        Me.dtpTrimStartTime.TabIndex = 121
        '
        'lblTrimDuration
        '
        Me.lblTrimDuration.AutoSize = True
        Me.lblTrimDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblTrimDuration.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrimDuration.Location = New System.Drawing.Point(89, 40)
        Me.lblTrimDuration.Name = "lblTrimDuration"
        Me.lblTrimDuration.Size = New System.Drawing.Size(55, 13)
        Me.lblTrimDuration.TabIndex = 119
        Me.lblTrimDuration.Text = "02:00:34"
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblDuration.Location = New System.Drawing.Point(15, 39)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(52, 13)
        Me.lblDuration.TabIndex = 118
        Me.lblDuration.Text = "Duration:"
        '
        'lblTrimStartTime
        '
        Me.lblTrimStartTime.AutoEllipsis = True
        Me.lblTrimStartTime.AutoSize = True
        Me.lblTrimStartTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTrimStartTime.ForeColor = System.Drawing.Color.Silver
        Me.lblTrimStartTime.Location = New System.Drawing.Point(15, 10)
        Me.lblTrimStartTime.Name = "lblTrimStartTime"
        Me.lblTrimStartTime.Size = New System.Drawing.Size(76, 13)
        Me.lblTrimStartTime.TabIndex = 114
        Me.lblTrimStartTime.Text = "Set start time:"
        '
        'lblTrimEndTime
        '
        Me.lblTrimEndTime.AutoEllipsis = True
        Me.lblTrimEndTime.AutoSize = True
        Me.lblTrimEndTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTrimEndTime.ForeColor = System.Drawing.Color.Silver
        Me.lblTrimEndTime.Location = New System.Drawing.Point(193, 13)
        Me.lblTrimEndTime.Name = "lblTrimEndTime"
        Me.lblTrimEndTime.Size = New System.Drawing.Size(71, 13)
        Me.lblTrimEndTime.TabIndex = 115
        Me.lblTrimEndTime.Text = "Set end time:"
        '
        'TabPageCrop
        '
        Me.TabPageCrop.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TabPageCrop.Controls.Add(Me.cbCrop)
        Me.TabPageCrop.Controls.Add(Me.PanelCrop)
        Me.TabPageCrop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPageCrop.Location = New System.Drawing.Point(4, 22)
        Me.TabPageCrop.Name = "TabPageCrop"
        Me.TabPageCrop.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCrop.Size = New System.Drawing.Size(813, 132)
        Me.TabPageCrop.TabIndex = 1
        Me.TabPageCrop.Text = "Crop"
        '
        'cbCrop
        '
        Me.cbCrop.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbCrop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCrop.Location = New System.Drawing.Point(33, 12)
        Me.cbCrop.MaximumSize = New System.Drawing.Size(933, 17)
        Me.cbCrop.MinimumSize = New System.Drawing.Size(17, 17)
        Me.cbCrop.Name = "cbCrop"
        Me.cbCrop.Size = New System.Drawing.Size(98, 17)
        Me.cbCrop.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbCrop.TabIndex = 117
        Me.cbCrop.Title = "Enable Crop"
        '
        'PanelCrop
        '
        Me.PanelCrop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCrop.BackColor = System.Drawing.Color.Transparent
        Me.PanelCrop.Controls.Add(Me.nudTopMargin)
        Me.PanelCrop.Controls.Add(Me.nudLeftMargin)
        Me.PanelCrop.Controls.Add(Me.btnResetCrop)
        Me.PanelCrop.Controls.Add(Me.nudCropAreaHeight)
        Me.PanelCrop.Controls.Add(Me.nudCropAreaWidth)
        Me.PanelCrop.Controls.Add(Me.lblTopMargin)
        Me.PanelCrop.Controls.Add(Me.lblOriginalSize)
        Me.PanelCrop.Controls.Add(Me.lblLeftMargin)
        Me.PanelCrop.Controls.Add(Me.Label14)
        Me.PanelCrop.Controls.Add(Me.lblCropAreaSize)
        Me.PanelCrop.Controls.Add(Me.lblPositionCropArea)
        Me.PanelCrop.Controls.Add(Me.lblOrginalSize)
        Me.PanelCrop.ForeColor = System.Drawing.Color.Silver
        Me.PanelCrop.Location = New System.Drawing.Point(25, 33)
        Me.PanelCrop.Name = "PanelCrop"
        Me.PanelCrop.Size = New System.Drawing.Size(747, 80)
        Me.PanelCrop.TabIndex = 9
        '
        'nudTopMargin
        '
        Me.nudTopMargin.BackgroundImage = CType(resources.GetObject("nudTopMargin.BackgroundImage"), System.Drawing.Image)
        Me.nudTopMargin.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudTopMargin.Increment = 1
        Me.nudTopMargin.Location = New System.Drawing.Point(414, 46)
        Me.nudTopMargin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudTopMargin.Max = 9999
        Me.nudTopMargin.Min = 0
        Me.nudTopMargin.Name = "nudTopMargin"
        Me.nudTopMargin.Size = New System.Drawing.Size(66, 23)
        Me.nudTopMargin.TabIndex = 130
        Me.nudTopMargin.Value = 1024
        '
        'nudLeftMargin
        '
        Me.nudLeftMargin.BackgroundImage = CType(resources.GetObject("nudLeftMargin.BackgroundImage"), System.Drawing.Image)
        Me.nudLeftMargin.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudLeftMargin.Increment = 1
        Me.nudLeftMargin.Location = New System.Drawing.Point(264, 46)
        Me.nudLeftMargin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudLeftMargin.Max = 9999
        Me.nudLeftMargin.Min = 0
        Me.nudLeftMargin.Name = "nudLeftMargin"
        Me.nudLeftMargin.Size = New System.Drawing.Size(66, 23)
        Me.nudLeftMargin.TabIndex = 129
        Me.nudLeftMargin.Value = 1024
        '
        'btnResetCrop
        '
        Me.btnResetCrop.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnResetCrop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetCrop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnResetCrop.IsAutoSize = True
        Me.btnResetCrop.isEnabled = True
        Me.btnResetCrop.Location = New System.Drawing.Point(657, 46)
        Me.btnResetCrop.Name = "btnResetCrop"
        Me.btnResetCrop.Size = New System.Drawing.Size(75, 24)
        Me.btnResetCrop.TabIndex = 126
        Me.btnResetCrop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnResetCrop.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetCrop.Title = "Reset"
        '
        'nudCropAreaHeight
        '
        Me.nudCropAreaHeight.BackgroundImage = CType(resources.GetObject("nudCropAreaHeight.BackgroundImage"), System.Drawing.Image)
        Me.nudCropAreaHeight.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudCropAreaHeight.Increment = 1
        Me.nudCropAreaHeight.Location = New System.Drawing.Point(111, 46)
        Me.nudCropAreaHeight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudCropAreaHeight.Max = 9999
        Me.nudCropAreaHeight.Min = 0
        Me.nudCropAreaHeight.Name = "nudCropAreaHeight"
        Me.nudCropAreaHeight.Size = New System.Drawing.Size(66, 23)
        Me.nudCropAreaHeight.TabIndex = 128
        Me.nudCropAreaHeight.Value = 1024
        '
        'nudCropAreaWidth
        '
        Me.nudCropAreaWidth.BackgroundImage = CType(resources.GetObject("nudCropAreaWidth.BackgroundImage"), System.Drawing.Image)
        Me.nudCropAreaWidth.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudCropAreaWidth.Increment = 1
        Me.nudCropAreaWidth.Location = New System.Drawing.Point(21, 46)
        Me.nudCropAreaWidth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudCropAreaWidth.Max = 9999
        Me.nudCropAreaWidth.Min = 0
        Me.nudCropAreaWidth.Name = "nudCropAreaWidth"
        Me.nudCropAreaWidth.Size = New System.Drawing.Size(66, 23)
        Me.nudCropAreaWidth.TabIndex = 127
        Me.nudCropAreaWidth.Value = 1024
        '
        'lblTopMargin
        '
        Me.lblTopMargin.AutoEllipsis = True
        Me.lblTopMargin.AutoSize = True
        Me.lblTopMargin.BackColor = System.Drawing.Color.Transparent
        Me.lblTopMargin.Location = New System.Drawing.Point(344, 51)
        Me.lblTopMargin.Name = "lblTopMargin"
        Me.lblTopMargin.Size = New System.Drawing.Size(64, 13)
        Me.lblTopMargin.TabIndex = 14
        Me.lblTopMargin.Text = "Top Margin:"
        '
        'lblOriginalSize
        '
        Me.lblOriginalSize.AutoEllipsis = True
        Me.lblOriginalSize.AutoSize = True
        Me.lblOriginalSize.BackColor = System.Drawing.Color.Transparent
        Me.lblOriginalSize.Location = New System.Drawing.Point(21, 6)
        Me.lblOriginalSize.Name = "lblOriginalSize"
        Me.lblOriginalSize.Size = New System.Drawing.Size(69, 13)
        Me.lblOriginalSize.TabIndex = 2
        Me.lblOriginalSize.Text = "Original Size:"
        '
        'lblLeftMargin
        '
        Me.lblLeftMargin.AutoEllipsis = True
        Me.lblLeftMargin.AutoSize = True
        Me.lblLeftMargin.BackColor = System.Drawing.Color.Transparent
        Me.lblLeftMargin.Location = New System.Drawing.Point(197, 51)
        Me.lblLeftMargin.Name = "lblLeftMargin"
        Me.lblLeftMargin.Size = New System.Drawing.Size(65, 13)
        Me.lblLeftMargin.TabIndex = 13
        Me.lblLeftMargin.Text = "Left Margin:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(94, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "x"
        '
        'lblCropAreaSize
        '
        Me.lblCropAreaSize.AutoSize = True
        Me.lblCropAreaSize.BackColor = System.Drawing.Color.Transparent
        Me.lblCropAreaSize.Location = New System.Drawing.Point(21, 27)
        Me.lblCropAreaSize.Name = "lblCropAreaSize"
        Me.lblCropAreaSize.Size = New System.Drawing.Size(82, 13)
        Me.lblCropAreaSize.TabIndex = 6
        Me.lblCropAreaSize.Text = "Crop Area Size:"
        '
        'lblPositionCropArea
        '
        Me.lblPositionCropArea.AutoSize = True
        Me.lblPositionCropArea.BackColor = System.Drawing.Color.Transparent
        Me.lblPositionCropArea.Location = New System.Drawing.Point(189, 27)
        Me.lblPositionCropArea.Name = "lblPositionCropArea"
        Me.lblPositionCropArea.Size = New System.Drawing.Size(113, 13)
        Me.lblPositionCropArea.TabIndex = 10
        Me.lblPositionCropArea.Text = "Position of Crop Area:"
        '
        'lblOrginalSize
        '
        Me.lblOrginalSize.AutoSize = True
        Me.lblOrginalSize.BackColor = System.Drawing.Color.Transparent
        Me.lblOrginalSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrginalSize.Location = New System.Drawing.Point(105, 6)
        Me.lblOrginalSize.Name = "lblOrginalSize"
        Me.lblOrginalSize.Size = New System.Drawing.Size(56, 13)
        Me.lblOrginalSize.TabIndex = 3
        Me.lblOrginalSize.Text = "720x576"
        '
        'TabPageEffects
        '
        Me.TabPageEffects.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TabPageEffects.Controls.Add(Me.cbEffect)
        Me.TabPageEffects.Controls.Add(Me.PanelEffect)
        Me.TabPageEffects.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPageEffects.Location = New System.Drawing.Point(4, 22)
        Me.TabPageEffects.Name = "TabPageEffects"
        Me.TabPageEffects.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEffects.Size = New System.Drawing.Size(813, 132)
        Me.TabPageEffects.TabIndex = 2
        Me.TabPageEffects.Text = "Effects"
        '
        'cbEffect
        '
        Me.cbEffect.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbEffect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEffect.Location = New System.Drawing.Point(25, 10)
        Me.cbEffect.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbEffect.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbEffect.Name = "cbEffect"
        Me.cbEffect.Size = New System.Drawing.Size(104, 17)
        Me.cbEffect.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbEffect.TabIndex = 118
        Me.cbEffect.Title = "Enable Effect"
        '
        'PanelEffect
        '
        Me.PanelEffect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEffect.Controls.Add(Me.btnResetEffect)
        Me.PanelEffect.Controls.Add(Me.nudAudioDelay)
        Me.PanelEffect.Controls.Add(Me.nudsaturation)
        Me.PanelEffect.Controls.Add(Me.nudbrightness)
        Me.PanelEffect.Controls.Add(Me.nudcontrast)
        Me.PanelEffect.Controls.Add(Me.PictureBox4)
        Me.PanelEffect.Controls.Add(Me.lblAudioDelayTips)
        Me.PanelEffect.Controls.Add(Me.lblDelay)
        Me.PanelEffect.Controls.Add(Me.PictureBox3)
        Me.PanelEffect.Controls.Add(Me.lblContrast)
        Me.PanelEffect.Controls.Add(Me.PictureBox2)
        Me.PanelEffect.Controls.Add(Me.lblBrightness)
        Me.PanelEffect.Controls.Add(Me.PictureBox1)
        Me.PanelEffect.Controls.Add(Me.lblSaturation)
        Me.PanelEffect.Controls.Add(Me.TrackBarcontrast)
        Me.PanelEffect.Controls.Add(Me.TrackBarbrightness)
        Me.PanelEffect.Controls.Add(Me.TrackBarsaturation)
        Me.PanelEffect.ForeColor = System.Drawing.Color.Silver
        Me.PanelEffect.Location = New System.Drawing.Point(25, 33)
        Me.PanelEffect.Name = "PanelEffect"
        Me.PanelEffect.Size = New System.Drawing.Size(747, 77)
        Me.PanelEffect.TabIndex = 9
        '
        'btnResetEffect
        '
        Me.btnResetEffect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetEffect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnResetEffect.IsAutoSize = True
        Me.btnResetEffect.isEnabled = True
        Me.btnResetEffect.Location = New System.Drawing.Point(667, 44)
        Me.btnResetEffect.Name = "btnResetEffect"
        Me.btnResetEffect.Size = New System.Drawing.Size(75, 24)
        Me.btnResetEffect.TabIndex = 129
        Me.btnResetEffect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnResetEffect.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetEffect.Title = "Reset"
        '
        'nudAudioDelay
        '
        Me.nudAudioDelay.BackgroundImage = CType(resources.GetObject("nudAudioDelay.BackgroundImage"), System.Drawing.Image)
        Me.nudAudioDelay.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudAudioDelay.Increment = 1
        Me.nudAudioDelay.Location = New System.Drawing.Point(500, 11)
        Me.nudAudioDelay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudAudioDelay.Max = 100
        Me.nudAudioDelay.Min = -100
        Me.nudAudioDelay.Name = "nudAudioDelay"
        Me.nudAudioDelay.Size = New System.Drawing.Size(66, 23)
        Me.nudAudioDelay.TabIndex = 128
        Me.nudAudioDelay.Value = 0
        '
        'nudsaturation
        '
        Me.nudsaturation.BackgroundImage = CType(resources.GetObject("nudsaturation.BackgroundImage"), System.Drawing.Image)
        Me.nudsaturation.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudsaturation.Increment = 1
        Me.nudsaturation.Location = New System.Drawing.Point(326, 50)
        Me.nudsaturation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudsaturation.Max = 90
        Me.nudsaturation.Min = -90
        Me.nudsaturation.Name = "nudsaturation"
        Me.nudsaturation.Size = New System.Drawing.Size(66, 23)
        Me.nudsaturation.TabIndex = 127
        Me.nudsaturation.Value = 0
        '
        'nudbrightness
        '
        Me.nudbrightness.BackgroundImage = CType(resources.GetObject("nudbrightness.BackgroundImage"), System.Drawing.Image)
        Me.nudbrightness.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudbrightness.Increment = 1
        Me.nudbrightness.Location = New System.Drawing.Point(326, 27)
        Me.nudbrightness.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudbrightness.Max = 90
        Me.nudbrightness.Min = -90
        Me.nudbrightness.Name = "nudbrightness"
        Me.nudbrightness.Size = New System.Drawing.Size(66, 23)
        Me.nudbrightness.TabIndex = 126
        Me.nudbrightness.Value = 0
        '
        'nudcontrast
        '
        Me.nudcontrast.BackgroundImage = CType(resources.GetObject("nudcontrast.BackgroundImage"), System.Drawing.Image)
        Me.nudcontrast.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudcontrast.Increment = 1
        Me.nudcontrast.Location = New System.Drawing.Point(326, 4)
        Me.nudcontrast.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudcontrast.Max = 90
        Me.nudcontrast.Min = -90
        Me.nudcontrast.Name = "nudcontrast"
        Me.nudcontrast.Size = New System.Drawing.Size(66, 23)
        Me.nudcontrast.TabIndex = 125
        Me.nudcontrast.Value = 0
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.Audio_Delay
        Me.PictureBox4.Location = New System.Drawing.Point(405, 11)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 124
        Me.PictureBox4.TabStop = False
        '
        'lblAudioDelayTips
        '
        Me.lblAudioDelayTips.AutoEllipsis = True
        Me.lblAudioDelayTips.BackColor = System.Drawing.Color.Transparent
        Me.lblAudioDelayTips.Location = New System.Drawing.Point(402, 35)
        Me.lblAudioDelayTips.Name = "lblAudioDelayTips"
        Me.lblAudioDelayTips.Size = New System.Drawing.Size(245, 34)
        Me.lblAudioDelayTips.TabIndex = 123
        Me.lblAudioDelayTips.Text = "Negative values delay the audio, and positive values delay the video."
        '
        'lblDelay
        '
        Me.lblDelay.AutoSize = True
        Me.lblDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblDelay.Location = New System.Drawing.Point(432, 15)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.Size = New System.Drawing.Size(62, 13)
        Me.lblDelay.TabIndex = 121
        Me.lblDelay.Text = "Delay(sec):"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Saturation
        Me.PictureBox3.Location = New System.Drawing.Point(15, 50)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 120
        Me.PictureBox3.TabStop = False
        '
        'lblContrast
        '
        Me.lblContrast.AutoSize = True
        Me.lblContrast.BackColor = System.Drawing.Color.Transparent
        Me.lblContrast.Location = New System.Drawing.Point(52, 7)
        Me.lblContrast.Name = "lblContrast"
        Me.lblContrast.Size = New System.Drawing.Size(53, 13)
        Me.lblContrast.TabIndex = 12
        Me.lblContrast.Text = "Contrast:"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Brightness
        Me.PictureBox2.Location = New System.Drawing.Point(15, 26)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 119
        Me.PictureBox2.TabStop = False
        '
        'lblBrightness
        '
        Me.lblBrightness.AutoSize = True
        Me.lblBrightness.BackColor = System.Drawing.Color.Transparent
        Me.lblBrightness.Location = New System.Drawing.Point(52, 31)
        Me.lblBrightness.Name = "lblBrightness"
        Me.lblBrightness.Size = New System.Drawing.Size(61, 13)
        Me.lblBrightness.TabIndex = 13
        Me.lblBrightness.Text = "Brightness:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Contrast
        Me.PictureBox1.Location = New System.Drawing.Point(15, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 118
        Me.PictureBox1.TabStop = False
        '
        'lblSaturation
        '
        Me.lblSaturation.AutoSize = True
        Me.lblSaturation.BackColor = System.Drawing.Color.Transparent
        Me.lblSaturation.Location = New System.Drawing.Point(52, 55)
        Me.lblSaturation.Name = "lblSaturation"
        Me.lblSaturation.Size = New System.Drawing.Size(61, 13)
        Me.lblSaturation.TabIndex = 14
        Me.lblSaturation.Text = "Saturation:"
        '
        'TrackBarcontrast
        '
        Me.TrackBarcontrast.AutoSize = False
        Me.TrackBarcontrast.Location = New System.Drawing.Point(120, 5)
        Me.TrackBarcontrast.Maximum = 90
        Me.TrackBarcontrast.Minimum = -90
        Me.TrackBarcontrast.Name = "TrackBarcontrast"
        Me.TrackBarcontrast.Size = New System.Drawing.Size(210, 22)
        Me.TrackBarcontrast.TabIndex = 15
        Me.TrackBarcontrast.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBarbrightness
        '
        Me.TrackBarbrightness.AutoSize = False
        Me.TrackBarbrightness.Location = New System.Drawing.Point(120, 29)
        Me.TrackBarbrightness.Maximum = 90
        Me.TrackBarbrightness.Minimum = -90
        Me.TrackBarbrightness.Name = "TrackBarbrightness"
        Me.TrackBarbrightness.Size = New System.Drawing.Size(210, 22)
        Me.TrackBarbrightness.TabIndex = 16
        Me.TrackBarbrightness.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TrackBarsaturation
        '
        Me.TrackBarsaturation.AutoSize = False
        Me.TrackBarsaturation.Location = New System.Drawing.Point(120, 53)
        Me.TrackBarsaturation.Maximum = 90
        Me.TrackBarsaturation.Minimum = -90
        Me.TrackBarsaturation.Name = "TrackBarsaturation"
        Me.TrackBarsaturation.Size = New System.Drawing.Size(210, 22)
        Me.TrackBarsaturation.TabIndex = 17
        Me.TrackBarsaturation.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TabPageSubtitles
        '
        Me.TabPageSubtitles.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TabPageSubtitles.Controls.Add(Me.cbSubtitle)
        Me.TabPageSubtitles.Controls.Add(Me.PanelSubtitle)
        Me.TabPageSubtitles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPageSubtitles.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSubtitles.Name = "TabPageSubtitles"
        Me.TabPageSubtitles.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSubtitles.Size = New System.Drawing.Size(813, 132)
        Me.TabPageSubtitles.TabIndex = 3
        Me.TabPageSubtitles.Text = "Subtitles"
        '
        'cbSubtitle
        '
        Me.cbSubtitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbSubtitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSubtitle.Location = New System.Drawing.Point(25, 11)
        Me.cbSubtitle.MaximumSize = New System.Drawing.Size(933, 17)
        Me.cbSubtitle.MinimumSize = New System.Drawing.Size(17, 17)
        Me.cbSubtitle.Name = "cbSubtitle"
        Me.cbSubtitle.Size = New System.Drawing.Size(116, 17)
        Me.cbSubtitle.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbSubtitle.TabIndex = 119
        Me.cbSubtitle.Title = "Enable Subtitle"
        '
        'PanelSubtitle
        '
        Me.PanelSubtitle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSubtitle.Controls.Add(Me.nudSubtitlePos)
        Me.PanelSubtitle.Controls.Add(Me.nudSubtitleDelay)
        Me.PanelSubtitle.Controls.Add(Me.nudSubtitleSize)
        Me.PanelSubtitle.Controls.Add(Me.cbCodePage)
        Me.PanelSubtitle.Controls.Add(Me.fontComboBoxSubtitle)
        Me.PanelSubtitle.Controls.Add(Me.cbSubtitleBuildIn)
        Me.PanelSubtitle.Controls.Add(Me.btnBrowseSubtitle)
        Me.PanelSubtitle.Controls.Add(Me.txtSubtitlePath)
        Me.PanelSubtitle.Controls.Add(Me.rbSubtitleBuildIn)
        Me.PanelSubtitle.Controls.Add(Me.rbSubtitlePlugIn)
        Me.PanelSubtitle.Controls.Add(Me.llCodePageHelp)
        Me.PanelSubtitle.Controls.Add(Me.lblSubtitlePos)
        Me.PanelSubtitle.Controls.Add(Me.lblCodePage)
        Me.PanelSubtitle.Controls.Add(Me.lblSubtitleSize)
        Me.PanelSubtitle.Controls.Add(Me.lblSubtitleDelay)
        Me.PanelSubtitle.Controls.Add(Me.lblFontName)
        Me.PanelSubtitle.Location = New System.Drawing.Point(25, 33)
        Me.PanelSubtitle.Name = "PanelSubtitle"
        Me.PanelSubtitle.Size = New System.Drawing.Size(745, 83)
        Me.PanelSubtitle.TabIndex = 9
        '
        'nudSubtitlePos
        '
        Me.nudSubtitlePos.BackgroundImage = CType(resources.GetObject("nudSubtitlePos.BackgroundImage"), System.Drawing.Image)
        Me.nudSubtitlePos.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudSubtitlePos.Increment = 10
        Me.nudSubtitlePos.Location = New System.Drawing.Point(642, 57)
        Me.nudSubtitlePos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudSubtitlePos.Max = 100
        Me.nudSubtitlePos.Min = 0
        Me.nudSubtitlePos.Name = "nudSubtitlePos"
        Me.nudSubtitlePos.Size = New System.Drawing.Size(66, 23)
        Me.nudSubtitlePos.TabIndex = 168
        Me.nudSubtitlePos.Value = 95
        '
        'nudSubtitleDelay
        '
        Me.nudSubtitleDelay.BackgroundImage = CType(resources.GetObject("nudSubtitleDelay.BackgroundImage"), System.Drawing.Image)
        Me.nudSubtitleDelay.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudSubtitleDelay.Increment = 1
        Me.nudSubtitleDelay.Location = New System.Drawing.Point(511, 57)
        Me.nudSubtitleDelay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudSubtitleDelay.Max = 1200
        Me.nudSubtitleDelay.Min = -1200
        Me.nudSubtitleDelay.Name = "nudSubtitleDelay"
        Me.nudSubtitleDelay.Size = New System.Drawing.Size(66, 23)
        Me.nudSubtitleDelay.TabIndex = 167
        Me.nudSubtitleDelay.Value = 0
        '
        'nudSubtitleSize
        '
        Me.nudSubtitleSize.BackgroundImage = CType(resources.GetObject("nudSubtitleSize.BackgroundImage"), System.Drawing.Image)
        Me.nudSubtitleSize.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudSubtitleSize.Increment = 1
        Me.nudSubtitleSize.Location = New System.Drawing.Point(354, 57)
        Me.nudSubtitleSize.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudSubtitleSize.Max = 10
        Me.nudSubtitleSize.Min = 1
        Me.nudSubtitleSize.Name = "nudSubtitleSize"
        Me.nudSubtitleSize.Size = New System.Drawing.Size(66, 23)
        Me.nudSubtitleSize.TabIndex = 166
        Me.nudSubtitleSize.Value = 3
        '
        'cbCodePage
        '
        Me.cbCodePage.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbCodePage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbCodePage.Location = New System.Drawing.Point(442, 28)
        Me.cbCodePage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbCodePage.Name = "cbCodePage"
        Me.cbCodePage.SelectedIndex = -1
        Me.cbCodePage.Size = New System.Drawing.Size(268, 24)
        Me.cbCodePage.TabIndex = 165
        '
        'fontComboBoxSubtitle
        '
        Me.fontComboBoxSubtitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.fontComboBoxSubtitle.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.fontComboBoxSubtitle.Location = New System.Drawing.Point(380, 2)
        Me.fontComboBoxSubtitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fontComboBoxSubtitle.Name = "fontComboBoxSubtitle"
        Me.fontComboBoxSubtitle.SelectedIndex = -1
        Me.fontComboBoxSubtitle.Size = New System.Drawing.Size(330, 24)
        Me.fontComboBoxSubtitle.TabIndex = 164
        '
        'cbSubtitleBuildIn
        '
        Me.cbSubtitleBuildIn.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbSubtitleBuildIn.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbSubtitleBuildIn.Location = New System.Drawing.Point(79, 31)
        Me.cbSubtitleBuildIn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbSubtitleBuildIn.Name = "cbSubtitleBuildIn"
        Me.cbSubtitleBuildIn.SelectedIndex = -1
        Me.cbSubtitleBuildIn.Size = New System.Drawing.Size(241, 24)
        Me.cbSubtitleBuildIn.TabIndex = 163
        '
        'btnBrowseSubtitle
        '
        Me.btnBrowseSubtitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnBrowseSubtitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseSubtitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnBrowseSubtitle.IsAutoSize = False
        Me.btnBrowseSubtitle.isEnabled = True
        Me.btnBrowseSubtitle.Location = New System.Drawing.Point(296, 4)
        Me.btnBrowseSubtitle.Name = "btnBrowseSubtitle"
        Me.btnBrowseSubtitle.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowseSubtitle.TabIndex = 162
        Me.btnBrowseSubtitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBrowseSubtitle.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseSubtitle.Title = "..."
        '
        'txtSubtitlePath
        '
        Me.txtSubtitlePath.BackColor = System.Drawing.Color.Transparent
        Me.txtSubtitlePath.Content = ""
        Me.txtSubtitlePath.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubtitlePath.isReadOnly = True
        Me.txtSubtitlePath.Location = New System.Drawing.Point(79, 3)
        Me.txtSubtitlePath.MaxLength = 32767
        Me.txtSubtitlePath.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtSubtitlePath.Multiline = False
        Me.txtSubtitlePath.Name = "txtSubtitlePath"
        Me.txtSubtitlePath.ShowBorder = False
        Me.txtSubtitlePath.Size = New System.Drawing.Size(211, 24)
        Me.txtSubtitlePath.TabIndex = 131
        Me.txtSubtitlePath.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'rbSubtitleBuildIn
        '
        Me.rbSubtitleBuildIn.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.rbSubtitleBuildIn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSubtitleBuildIn.Location = New System.Drawing.Point(14, 34)
        Me.rbSubtitleBuildIn.MaximumSize = New System.Drawing.Size(800, 17)
        Me.rbSubtitleBuildIn.MinimumSize = New System.Drawing.Size(15, 17)
        Me.rbSubtitleBuildIn.Name = "rbSubtitleBuildIn"
        Me.rbSubtitleBuildIn.Size = New System.Drawing.Size(63, 17)
        Me.rbSubtitleBuildIn.Style = EpisodeDownloader.StyleType.RadioButton
        Me.rbSubtitleBuildIn.TabIndex = 130
        Me.rbSubtitleBuildIn.Title = "Build-in"
        '
        'rbSubtitlePlugIn
        '
        Me.rbSubtitlePlugIn.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.rbSubtitlePlugIn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSubtitlePlugIn.Location = New System.Drawing.Point(14, 5)
        Me.rbSubtitlePlugIn.MaximumSize = New System.Drawing.Size(800, 17)
        Me.rbSubtitlePlugIn.MinimumSize = New System.Drawing.Size(15, 17)
        Me.rbSubtitlePlugIn.Name = "rbSubtitlePlugIn"
        Me.rbSubtitlePlugIn.Size = New System.Drawing.Size(61, 17)
        Me.rbSubtitlePlugIn.Style = EpisodeDownloader.StyleType.RadioButton
        Me.rbSubtitlePlugIn.TabIndex = 129
        Me.rbSubtitlePlugIn.Title = "Plug-in"
        '
        'llCodePageHelp
        '
        Me.llCodePageHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.llCodePageHelp.AutoSize = True
        Me.llCodePageHelp.BackColor = System.Drawing.Color.Transparent
        Me.llCodePageHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.llCodePageHelp.LinkColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.llCodePageHelp.Location = New System.Drawing.Point(714, 31)
        Me.llCodePageHelp.Name = "llCodePageHelp"
        Me.llCodePageHelp.Size = New System.Drawing.Size(12, 13)
        Me.llCodePageHelp.TabIndex = 128
        Me.llCodePageHelp.TabStop = True
        Me.llCodePageHelp.Text = "?"
        '
        'lblSubtitlePos
        '
        Me.lblSubtitlePos.AutoSize = True
        Me.lblSubtitlePos.BackColor = System.Drawing.Color.Transparent
        Me.lblSubtitlePos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSubtitlePos.Location = New System.Drawing.Point(590, 62)
        Me.lblSubtitlePos.Name = "lblSubtitlePos"
        Me.lblSubtitlePos.Size = New System.Drawing.Size(48, 13)
        Me.lblSubtitlePos.TabIndex = 125
        Me.lblSubtitlePos.Text = "Position:"
        '
        'lblCodePage
        '
        Me.lblCodePage.AutoEllipsis = True
        Me.lblCodePage.AutoSize = True
        Me.lblCodePage.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblCodePage.Location = New System.Drawing.Point(337, 35)
        Me.lblCodePage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCodePage.Name = "lblCodePage"
        Me.lblCodePage.Size = New System.Drawing.Size(93, 13)
        Me.lblCodePage.TabIndex = 123
        Me.lblCodePage.Text = "Subtitle encoding:"
        '
        'lblSubtitleSize
        '
        Me.lblSubtitleSize.AutoSize = True
        Me.lblSubtitleSize.BackColor = System.Drawing.Color.Transparent
        Me.lblSubtitleSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSubtitleSize.Location = New System.Drawing.Point(320, 62)
        Me.lblSubtitleSize.Name = "lblSubtitleSize"
        Me.lblSubtitleSize.Size = New System.Drawing.Size(30, 13)
        Me.lblSubtitleSize.TabIndex = 21
        Me.lblSubtitleSize.Text = "Size:"
        '
        'lblSubtitleDelay
        '
        Me.lblSubtitleDelay.AutoSize = True
        Me.lblSubtitleDelay.BackColor = System.Drawing.Color.Transparent
        Me.lblSubtitleDelay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSubtitleDelay.Location = New System.Drawing.Point(426, 62)
        Me.lblSubtitleDelay.Name = "lblSubtitleDelay"
        Me.lblSubtitleDelay.Size = New System.Drawing.Size(85, 13)
        Me.lblSubtitleDelay.TabIndex = 22
        Me.lblSubtitleDelay.Text = "Delay(seconds):"
        '
        'lblFontName
        '
        Me.lblFontName.AutoSize = True
        Me.lblFontName.BackColor = System.Drawing.Color.Transparent
        Me.lblFontName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFontName.Location = New System.Drawing.Point(337, 7)
        Me.lblFontName.Name = "lblFontName"
        Me.lblFontName.Size = New System.Drawing.Size(33, 13)
        Me.lblFontName.TabIndex = 26
        Me.lblFontName.Text = "Font:"
        '
        'PanelLeftMenu
        '
        Me.PanelLeftMenu.BackColor = System.Drawing.Color.Transparent
        Me.PanelLeftMenu.Controls.Add(Me.Ctl_options_menu_Subtitle)
        Me.PanelLeftMenu.Controls.Add(Me.Ctl_options_menu_Effect)
        Me.PanelLeftMenu.Controls.Add(Me.Ctl_options_menu_Crop)
        Me.PanelLeftMenu.Controls.Add(Me.Ctl_options_menu_Trim)
        Me.PanelLeftMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLeftMenu.Location = New System.Drawing.Point(0, 0)
        Me.PanelLeftMenu.Name = "PanelLeftMenu"
        Me.PanelLeftMenu.Size = New System.Drawing.Size(124, 112)
        Me.PanelLeftMenu.TabIndex = 2
        '
        'Ctl_options_menu_Subtitle
        '
        Me.Ctl_options_menu_Subtitle.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_options_menu_Subtitle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_options_menu_Subtitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_options_menu_Subtitle.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Ctl_options_menu_Subtitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Ctl_options_menu_Subtitle.Location = New System.Drawing.Point(0, 84)
        Me.Ctl_options_menu_Subtitle.MenuImage = My.Resources.Resources.edit_menu_subtitle
        Me.Ctl_options_menu_Subtitle.MenuTitle = "Subtitle"
        Me.Ctl_options_menu_Subtitle.Name = "Ctl_options_menu_Subtitle"
        Me.Ctl_options_menu_Subtitle.Selected = False
        Me.Ctl_options_menu_Subtitle.Size = New System.Drawing.Size(124, 28)
        Me.Ctl_options_menu_Subtitle.TabIndex = 3
        '
        'Ctl_options_menu_Effect
        '
        Me.Ctl_options_menu_Effect.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_options_menu_Effect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_options_menu_Effect.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_options_menu_Effect.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Ctl_options_menu_Effect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Ctl_options_menu_Effect.Location = New System.Drawing.Point(0, 56)
        Me.Ctl_options_menu_Effect.MenuImage = My.Resources.Resources.edit_menu_effects
        Me.Ctl_options_menu_Effect.MenuTitle = "Effect"
        Me.Ctl_options_menu_Effect.Name = "Ctl_options_menu_Effect"
        Me.Ctl_options_menu_Effect.Selected = False
        Me.Ctl_options_menu_Effect.Size = New System.Drawing.Size(124, 28)
        Me.Ctl_options_menu_Effect.TabIndex = 2
        '
        'Ctl_options_menu_Crop
        '
        Me.Ctl_options_menu_Crop.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_options_menu_Crop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_options_menu_Crop.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_options_menu_Crop.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Ctl_options_menu_Crop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Ctl_options_menu_Crop.Location = New System.Drawing.Point(0, 28)
        Me.Ctl_options_menu_Crop.MenuImage = My.Resources.Resources.edit_menu_crop
        Me.Ctl_options_menu_Crop.MenuTitle = "Crop"
        Me.Ctl_options_menu_Crop.Name = "Ctl_options_menu_Crop"
        Me.Ctl_options_menu_Crop.Selected = False
        Me.Ctl_options_menu_Crop.Size = New System.Drawing.Size(124, 28)
        Me.Ctl_options_menu_Crop.TabIndex = 1
        '
        'Ctl_options_menu_Trim
        '
        Me.Ctl_options_menu_Trim.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_options_menu_Trim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_options_menu_Trim.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ctl_options_menu_Trim.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Ctl_options_menu_Trim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Ctl_options_menu_Trim.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_options_menu_Trim.MenuImage = My.Resources.Resources.edit_menu_trim
        Me.Ctl_options_menu_Trim.MenuTitle = "Trim"
        Me.Ctl_options_menu_Trim.Name = "Ctl_options_menu_Trim"
        Me.Ctl_options_menu_Trim.Selected = False
        Me.Ctl_options_menu_Trim.Size = New System.Drawing.Size(124, 28)
        Me.Ctl_options_menu_Trim.TabIndex = 0
        '
        'PanelBOTTOM
        '
        Me.PanelBOTTOM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBOTTOM.Controls.Add(Me.PanelBG)
        Me.PanelBOTTOM.Controls.Add(Me.Ctl_panel1)
        Me.PanelBOTTOM.Location = New System.Drawing.Point(10, 606)
        Me.PanelBOTTOM.Name = "PanelBOTTOM"
        Me.PanelBOTTOM.Size = New System.Drawing.Size(900, 116)
        Me.PanelBOTTOM.TabIndex = 128
        '
        'Ctl_panel1
        '
        Me.Ctl_panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ctl_panel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel1.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_panel1.Name = "Ctl_panel1"
        Me.Ctl_panel1.Size = New System.Drawing.Size(900, 116)
        Me.Ctl_panel1.TabIndex = 0
        '
        'PanelPlayer
        '
        Me.PanelPlayer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPlayer.Controls.Add(Me.player)
        Me.PanelPlayer.Controls.Add(Me.PanelControl)
        Me.PanelPlayer.Location = New System.Drawing.Point(2, 2)
        Me.PanelPlayer.Name = "PanelPlayer"
        Me.PanelPlayer.Size = New System.Drawing.Size(896, 561)
        Me.PanelPlayer.TabIndex = 129
        '
        'player
        '
        Me.player.cInfo = Nothing
        Me.player.Dock = System.Windows.Forms.DockStyle.Fill
        Me.player.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.player.KeepAspect = True
        Me.player.LineWidth = 3
        Me.player.Location = New System.Drawing.Point(0, 0)
        Me.player.MediaInfo = Nothing
        Me.player.MediaType = EpisodeDownloader.Zenvitor.Mplayer.MediaFileType.BothVideoAndAudio
        Me.player.Name = "player"
        Me.player.PlayedSeconds = 0
        Me.player.ShowCrop = False
        Me.player.Size = New System.Drawing.Size(896, 541)
        Me.player.TabIndex = 8
        Me.player.VideoHeight = 720
        Me.player.VideoWidth = 1280
        '
        'PanelTOP
        '
        Me.PanelTOP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTOP.Controls.Add(Me.PanelPlayer)
        Me.PanelTOP.Controls.Add(Me.Ctl_panel2)
        Me.PanelTOP.Location = New System.Drawing.Point(10, 41)
        Me.PanelTOP.Name = "PanelTOP"
        Me.PanelTOP.Size = New System.Drawing.Size(900, 565)
        Me.PanelTOP.TabIndex = 130
        '
        'Ctl_panel2
        '
        Me.Ctl_panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ctl_panel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel2.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_panel2.Name = "Ctl_panel2"
        Me.Ctl_panel2.Size = New System.Drawing.Size(900, 565)
        Me.Ctl_panel2.TabIndex = 0
        '
        'btnResize
        '
        Me.btnResize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResize.BackColor = System.Drawing.Color.Transparent
        Me.btnResize.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.btnResize.Image = My.Resources.Resources.resize
        Me.btnResize.Location = New System.Drawing.Point(909, 749)
        Me.btnResize.Name = "btnResize"
        Me.btnResize.Size = New System.Drawing.Size(8, 8)
        Me.btnResize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnResize.TabIndex = 132
        Me.btnResize.TabStop = False
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'cbKeepAspect
        '
        Me.cbKeepAspect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbKeepAspect.AutoSize = True
        Me.cbKeepAspect.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbKeepAspect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbKeepAspect.Location = New System.Drawing.Point(10, 731)
        Me.cbKeepAspect.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbKeepAspect.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbKeepAspect.Name = "cbKeepAspect"
        Me.cbKeepAspect.Size = New System.Drawing.Size(154, 17)
        Me.cbKeepAspect.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbKeepAspect.TabIndex = 131
        Me.cbKeepAspect.Title = "Keep aspect when playing"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOK.IsAutoSize = True
        Me.btnOK.isEnabled = True
        Me.btnOK.Location = New System.Drawing.Point(753, 729)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 126
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Title = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCancel.IsAutoSize = True
        Me.btnCancel.isEnabled = True
        Me.btnCancel.Location = New System.Drawing.Point(834, 729)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 125
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Title = "Cancel"
        '
        'MyForm1
        '
        Me.MyForm1.BackColor = System.Drawing.Color.Black
        Me.MyForm1.CanClose = True
        Me.MyForm1.Disposed = False
        Me.MyForm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyForm1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyForm1.Location = New System.Drawing.Point(0, 0)
        Me.MyForm1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyForm1.MoveForm = Me
        Me.MyForm1.Name = "MyForm1"
        Me.MyForm1.ShowMax = True
        Me.MyForm1.Size = New System.Drawing.Size(920, 760)
        Me.MyForm1.TabIndex = 1
        Me.MyForm1.Title = "Video Edit"
        '
        'frmEditVideo
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(920, 760)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnResize)
        Me.Controls.Add(Me.cbKeepAspect)
        Me.Controls.Add(Me.PanelTOP)
        Me.Controls.Add(Me.PanelBOTTOM)
        Me.Controls.Add(Me.llShowLogs)
        Me.Controls.Add(Me.MyForm1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(920, 700)
        Me.Name = "frmEditVideo"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Video Eidt"
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStopPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStartPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBG.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.TabControlActions.ResumeLayout(False)
        Me.TabPageTrim.ResumeLayout(False)
        Me.TabPageTrim.PerformLayout()
        Me.PanelTrim.ResumeLayout(False)
        Me.PanelTrim.PerformLayout()
        Me.TabPageCrop.ResumeLayout(False)
        Me.PanelCrop.ResumeLayout(False)
        Me.PanelCrop.PerformLayout()
        Me.TabPageEffects.ResumeLayout(False)
        Me.PanelEffect.ResumeLayout(False)
        Me.PanelEffect.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarcontrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarbrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarsaturation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageSubtitles.ResumeLayout(False)
        Me.PanelSubtitle.ResumeLayout(False)
        Me.PanelSubtitle.PerformLayout()
        Me.PanelLeftMenu.ResumeLayout(False)
        Me.PanelBOTTOM.ResumeLayout(False)
        Me.PanelPlayer.ResumeLayout(False)
        Me.PanelTOP.ResumeLayout(False)
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
