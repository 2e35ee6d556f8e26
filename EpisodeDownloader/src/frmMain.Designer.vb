<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel_Top_BG_Gray = New System.Windows.Forms.Panel()
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.btnMax = New System.Windows.Forms.PictureBox()
        Me.Ctl_share1 = New EpisodeDownloader.ctl_share()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.picRecordStatus = New System.Windows.Forms.PictureBox()
        Me.llRecord = New System.Windows.Forms.LinkLabel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.btnReg = New System.Windows.Forms.PictureBox()
        Me.btnOptions = New System.Windows.Forms.PictureBox()
        Me.btnhelp = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.btnMin = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel_Left_BG_Gray = New System.Windows.Forms.Panel()
        Me.Panel_Left = New System.Windows.Forms.Panel()
        Me.NavLiveTV = New EpisodeDownloader.ctl_tab_button()
        Me.Ctl_get_latest_news1 = New EpisodeDownloader.ctl_get_latest_news()
        Me.NavSetting = New EpisodeDownloader.ctl_tab_button()
        Me.NavConvert = New EpisodeDownloader.ctl_tab_button()
        Me.NavDownload = New EpisodeDownloader.ctl_tab_button()
        Me.NavSearch = New EpisodeDownloader.ctl_tab_button()
        Me.MyUpdate1 = New EpisodeDownloader.myUpdate()
        Me.MediaPlayer = New EpisodeDownloader.ctl_media_player()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel_Right_BG = New System.Windows.Forms.Panel()
        Me.PanelRightContainer = New System.Windows.Forms.Panel()
        Me.PanelTV1 = New EpisodeDownloader.PanelTV()
        Me.PanelSearch1 = New EpisodeDownloader.PanelSearch()
        Me.PanelSettings1 = New EpisodeDownloader.PanelSettings()
        Me.PanelReg1 = New EpisodeDownloader.PanelReg()
        Me.PanelAbout1 = New EpisodeDownloader.PanelAbout()
        Me.PanelConvert1 = New EpisodeDownloader.PanelConvert()
        Me.PanelDownload1 = New EpisodeDownloader.PanelDownload()
        Me.picTitle = New System.Windows.Forms.PictureBox()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.CMSHelp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CommunityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomePageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CMSNotify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.timer_unreg = New System.Windows.Forms.Timer(Me.components)
        Me.btnResize = New System.Windows.Forms.PictureBox()
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsMain = New EpisodeDownloader.ctl_context_menu()
        Me.Panel_Top_BG_Gray.SuspendLayout()
        Me.Panel_Top.SuspendLayout()
        CType(Me.btnMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRecordStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnhelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Left_BG_Gray.SuspendLayout()
        Me.Panel_Left.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Right_BG.SuspendLayout()
        Me.PanelRightContainer.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMSHelp.SuspendLayout()
        Me.CMSNotify.SuspendLayout()
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Top_BG_Gray
        '
        Me.Panel_Top_BG_Gray.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Top_BG_Gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.Panel_Top_BG_Gray.Controls.Add(Me.Panel_Top)
        Me.Panel_Top_BG_Gray.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Top_BG_Gray.Name = "Panel_Top_BG_Gray"
        Me.Panel_Top_BG_Gray.Size = New System.Drawing.Size(998, 45)
        Me.Panel_Top_BG_Gray.TabIndex = 0
        '
        'Panel_Top
        '
        Me.Panel_Top.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Top.BackgroundImage = My.Resources.Resources.Main_Top_BG
        Me.Panel_Top.Controls.Add(Me.btnMax)
        Me.Panel_Top.Controls.Add(Me.Ctl_share1)
        Me.Panel_Top.Controls.Add(Me.picLogo)
        Me.Panel_Top.Controls.Add(Me.picRecordStatus)
        Me.Panel_Top.Controls.Add(Me.llRecord)
        Me.Panel_Top.Controls.Add(Me.PictureBox9)
        Me.Panel_Top.Controls.Add(Me.btnReg)
        Me.Panel_Top.Controls.Add(Me.btnOptions)
        Me.Panel_Top.Controls.Add(Me.btnhelp)
        Me.Panel_Top.Controls.Add(Me.btnClose)
        Me.Panel_Top.Controls.Add(Me.btnMin)
        Me.Panel_Top.Controls.Add(Me.PictureBox2)
        Me.Panel_Top.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(996, 43)
        Me.Panel_Top.TabIndex = 0
        '
        'btnMax
        '
        Me.btnMax.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnMax.BackColor = System.Drawing.Color.Transparent
        Me.btnMax.Image = My.Resources.Resources.max_normal
        Me.btnMax.Location = New System.Drawing.Point(944, 14)
        Me.btnMax.Name = "btnMax"
        Me.btnMax.Size = New System.Drawing.Size(14, 14)
        Me.btnMax.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnMax.TabIndex = 19
        Me.btnMax.TabStop = False
        '
        'Ctl_share1
        '
        Me.Ctl_share1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_share1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_share1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_share1.Location = New System.Drawing.Point(689, 9)
        Me.Ctl_share1.Name = "Ctl_share1"
        Me.Ctl_share1.Size = New System.Drawing.Size(144, 24)
        Me.Ctl_share1.TabIndex = 18
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.picLogo.Image = My.Resources.Resources.banner_episode
        Me.picLogo.Location = New System.Drawing.Point(0, 0)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(272, 43)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 15
        Me.picLogo.TabStop = False
        '
        'picRecordStatus
        '
        Me.picRecordStatus.BackColor = System.Drawing.Color.Transparent
        Me.picRecordStatus.Image = My.Resources.Resources.dwhelper24_off
        Me.picRecordStatus.Location = New System.Drawing.Point(275, 9)
        Me.picRecordStatus.Name = "picRecordStatus"
        Me.picRecordStatus.Size = New System.Drawing.Size(24, 24)
        Me.picRecordStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRecordStatus.TabIndex = 17
        Me.picRecordStatus.TabStop = False
        '
        'llRecord
        '
        Me.llRecord.AutoEllipsis = True
        Me.llRecord.AutoSize = True
        Me.llRecord.BackColor = System.Drawing.Color.Transparent
        Me.llRecord.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.llRecord.LinkColor = System.Drawing.Color.Lime
        Me.llRecord.Location = New System.Drawing.Point(303, 14)
        Me.llRecord.Name = "llRecord"
        Me.llRecord.Size = New System.Drawing.Size(155, 13)
        Me.llRecord.TabIndex = 16
        Me.llRecord.TabStop = True
        Me.llRecord.Text = "Video Recorder is disabled"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.Line_Top
        Me.PictureBox9.Location = New System.Drawing.Point(261, 5)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(3, 33)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 14
        Me.PictureBox9.TabStop = False
        '
        'btnReg
        '
        Me.btnReg.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnReg.BackColor = System.Drawing.Color.Transparent
        Me.btnReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReg.Image = My.Resources.Resources.reg
        Me.btnReg.Location = New System.Drawing.Point(841, 15)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(12, 12)
        Me.btnReg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnReg.TabIndex = 7
        Me.btnReg.TabStop = False
        '
        'btnOptions
        '
        Me.btnOptions.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnOptions.BackColor = System.Drawing.Color.Transparent
        Me.btnOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOptions.Image = My.Resources.Resources.option1
        Me.btnOptions.Location = New System.Drawing.Point(859, 15)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(12, 12)
        Me.btnOptions.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnOptions.TabIndex = 6
        Me.btnOptions.TabStop = False
        '
        'btnhelp
        '
        Me.btnhelp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnhelp.BackColor = System.Drawing.Color.Transparent
        Me.btnhelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnhelp.Image = My.Resources.Resources.help1
        Me.btnhelp.Location = New System.Drawing.Point(877, 15)
        Me.btnhelp.Name = "btnhelp"
        Me.btnhelp.Size = New System.Drawing.Size(12, 12)
        Me.btnhelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnhelp.TabIndex = 5
        Me.btnhelp.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Image = My.Resources.Resources.close1
        Me.btnClose.Location = New System.Drawing.Point(962, 14)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(16, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 4
        Me.btnClose.TabStop = False
        '
        'btnMin
        '
        Me.btnMin.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnMin.BackColor = System.Drawing.Color.Transparent
        Me.btnMin.Image = My.Resources.Resources.min1
        Me.btnMin.Location = New System.Drawing.Point(924, 14)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(16, 16)
        Me.btnMin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnMin.TabIndex = 3
        Me.btnMin.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PictureBox2.Image = My.Resources.Resources.Line_Top
        Me.PictureBox2.Location = New System.Drawing.Point(907, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(3, 33)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'Panel_Left_BG_Gray
        '
        Me.Panel_Left_BG_Gray.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel_Left_BG_Gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Panel_Left_BG_Gray.Controls.Add(Me.Panel_Left)
        Me.Panel_Left_BG_Gray.Location = New System.Drawing.Point(1, 47)
        Me.Panel_Left_BG_Gray.Name = "Panel_Left_BG_Gray"
        Me.Panel_Left_BG_Gray.Size = New System.Drawing.Size(260, 652)
        Me.Panel_Left_BG_Gray.TabIndex = 1
        '
        'Panel_Left
        '
        Me.Panel_Left.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Panel_Left.Controls.Add(Me.NavLiveTV)
        Me.Panel_Left.Controls.Add(Me.Ctl_get_latest_news1)
        Me.Panel_Left.Controls.Add(Me.NavSetting)
        Me.Panel_Left.Controls.Add(Me.NavConvert)
        Me.Panel_Left.Controls.Add(Me.NavDownload)
        Me.Panel_Left.Controls.Add(Me.NavSearch)
        Me.Panel_Left.Controls.Add(Me.MyUpdate1)
        Me.Panel_Left.Controls.Add(Me.MediaPlayer)
        Me.Panel_Left.Controls.Add(Me.PictureBox1)
        Me.Panel_Left.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Left.Name = "Panel_Left"
        Me.Panel_Left.Size = New System.Drawing.Size(258, 650)
        Me.Panel_Left.TabIndex = 0
        '
        'NavLiveTV
        '
        Me.NavLiveTV.BackgroundImage = My.Resources.Resources.episodetv1
        Me.NavLiveTV.Checked = False
        Me.NavLiveTV.Count = 0
        Me.NavLiveTV.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.NavLiveTV.ImageDown = My.Resources.Resources.mysettings3
        Me.NavLiveTV.ImageEnter = My.Resources.Resources.episodetv2
        Me.NavLiveTV.ImageNormal = My.Resources.Resources.episodetv1
        Me.NavLiveTV.Location = New System.Drawing.Point(0, 107)
        Me.NavLiveTV.Name = "NavLiveTV"
        Me.NavLiveTV.ShowCount = True
        Me.NavLiveTV.Size = New System.Drawing.Size(258, 46)
        Me.NavLiveTV.TabIndex = 20
        Me.NavLiveTV.Title = "Watch/Reord Live TV"
        '
        'Ctl_get_latest_news1
        '
        Me.Ctl_get_latest_news1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_get_latest_news1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_get_latest_news1.Location = New System.Drawing.Point(9, 274)
        Me.Ctl_get_latest_news1.Name = "Ctl_get_latest_news1"
        Me.Ctl_get_latest_news1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.Ctl_get_latest_news1.Size = New System.Drawing.Size(240, 103)
        Me.Ctl_get_latest_news1.TabIndex = 19
        '
        'NavSetting
        '
        Me.NavSetting.BackgroundImage = My.Resources.Resources.mysettings1
        Me.NavSetting.Checked = False
        Me.NavSetting.Count = 0
        Me.NavSetting.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.NavSetting.ImageDown = My.Resources.Resources.mysettings3
        Me.NavSetting.ImageEnter = My.Resources.Resources.mysettings2
        Me.NavSetting.ImageNormal = My.Resources.Resources.mysettings1
        Me.NavSetting.Location = New System.Drawing.Point(0, 199)
        Me.NavSetting.Name = "NavSetting"
        Me.NavSetting.ShowCount = False
        Me.NavSetting.Size = New System.Drawing.Size(258, 46)
        Me.NavSetting.TabIndex = 18
        Me.NavSetting.Title = "My Settings"
        '
        'NavConvert
        '
        Me.NavConvert.BackgroundImage = My.Resources.Resources.episodeconverter1
        Me.NavConvert.Checked = False
        Me.NavConvert.Count = 0
        Me.NavConvert.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.NavConvert.ImageDown = My.Resources.Resources.episodeconverter3
        Me.NavConvert.ImageEnter = My.Resources.Resources.episodeconverter2
        Me.NavConvert.ImageNormal = My.Resources.Resources.episodeconverter1
        Me.NavConvert.Location = New System.Drawing.Point(0, 153)
        Me.NavConvert.Name = "NavConvert"
        Me.NavConvert.ShowCount = True
        Me.NavConvert.Size = New System.Drawing.Size(258, 46)
        Me.NavConvert.TabIndex = 17
        Me.NavConvert.Title = "Episode Converter"
        '
        'NavDownload
        '
        Me.NavDownload.BackgroundImage = My.Resources.Resources.downloadepisodes1
        Me.NavDownload.Checked = False
        Me.NavDownload.Count = 0
        Me.NavDownload.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.NavDownload.ImageDown = My.Resources.Resources.downloadepisodes3
        Me.NavDownload.ImageEnter = My.Resources.Resources.downloadepisodes2
        Me.NavDownload.ImageNormal = My.Resources.Resources.downloadepisodes1
        Me.NavDownload.Location = New System.Drawing.Point(0, 61)
        Me.NavDownload.Name = "NavDownload"
        Me.NavDownload.ShowCount = True
        Me.NavDownload.Size = New System.Drawing.Size(258, 46)
        Me.NavDownload.TabIndex = 16
        Me.NavDownload.Title = "Download Episodes"
        '
        'NavSearch
        '
        Me.NavSearch.BackgroundImage = My.Resources.Resources.searchepisodes1
        Me.NavSearch.Checked = False
        Me.NavSearch.Count = 0
        Me.NavSearch.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.NavSearch.ImageDown = My.Resources.Resources.searchepisodes3
        Me.NavSearch.ImageEnter = My.Resources.Resources.searchepisodes2
        Me.NavSearch.ImageNormal = My.Resources.Resources.searchepisodes1
        Me.NavSearch.Location = New System.Drawing.Point(0, 15)
        Me.NavSearch.Name = "NavSearch"
        Me.NavSearch.ShowCount = True
        Me.NavSearch.Size = New System.Drawing.Size(258, 46)
        Me.NavSearch.TabIndex = 15
        Me.NavSearch.Title = "Search Episodes"
        '
        'MyUpdate1
        '
        Me.MyUpdate1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MyUpdate1.BackColor = System.Drawing.Color.Transparent
        Me.MyUpdate1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyUpdate1.Location = New System.Drawing.Point(8, 606)
        Me.MyUpdate1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyUpdate1.Name = "MyUpdate1"
        Me.MyUpdate1.Size = New System.Drawing.Size(242, 36)
        Me.MyUpdate1.TabIndex = 14
        '
        'MediaPlayer
        '
        Me.MediaPlayer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MediaPlayer.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.MediaPlayer.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MediaPlayer.Location = New System.Drawing.Point(14, 361)
        Me.MediaPlayer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MediaPlayer.MediaType = EpisodeDownloader.Zenvitor.Mplayer.MediaFileType.Invalid
        Me.MediaPlayer.MI = Nothing
        Me.MediaPlayer.Name = "MediaPlayer"
        Me.MediaPlayer.Size = New System.Drawing.Size(230, 245)
        Me.MediaPlayer.Status = PlayerStatus.Stopped
        Me.MediaPlayer.TabIndex = 13
        Me.MediaPlayer.Volume = 10
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Line_Left
        Me.PictureBox1.Location = New System.Drawing.Point(7, 262)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(244, 3)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Panel_Right_BG
        '
        Me.Panel_Right_BG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Right_BG.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Panel_Right_BG.Controls.Add(Me.PanelRightContainer)
        Me.Panel_Right_BG.Controls.Add(Me.picTitle)
        Me.Panel_Right_BG.Controls.Add(Me.lblDesc)
        Me.Panel_Right_BG.Controls.Add(Me.lblTitle)
        Me.Panel_Right_BG.Location = New System.Drawing.Point(262, 47)
        Me.Panel_Right_BG.Name = "Panel_Right_BG"
        Me.Panel_Right_BG.Size = New System.Drawing.Size(734, 649)
        Me.Panel_Right_BG.TabIndex = 2
        '
        'PanelRightContainer
        '
        Me.PanelRightContainer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelRightContainer.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelRightContainer.Controls.Add(Me.PanelTV1)
        Me.PanelRightContainer.Controls.Add(Me.PanelSearch1)
        Me.PanelRightContainer.Controls.Add(Me.PanelSettings1)
        Me.PanelRightContainer.Controls.Add(Me.PanelReg1)
        Me.PanelRightContainer.Controls.Add(Me.PanelAbout1)
        Me.PanelRightContainer.Controls.Add(Me.PanelConvert1)
        Me.PanelRightContainer.Controls.Add(Me.PanelDownload1)
        Me.PanelRightContainer.Location = New System.Drawing.Point(16, 82)
        Me.PanelRightContainer.Name = "PanelRightContainer"
        Me.PanelRightContainer.Size = New System.Drawing.Size(712, 561)
        Me.PanelRightContainer.TabIndex = 27
        '
        'PanelTV1
        '
        Me.PanelTV1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelTV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTV1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelTV1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelTV1.Location = New System.Drawing.Point(0, 0)
        Me.PanelTV1.Name = "PanelTV1"
        Me.PanelTV1.Size = New System.Drawing.Size(712, 561)
        Me.PanelTV1.TabIndex = 24
        '
        'PanelSearch1
        '
        Me.PanelSearch1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelSearch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSearch1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PanelSearch1.IsSearching = False
        Me.PanelSearch1.Location = New System.Drawing.Point(0, 0)
        Me.PanelSearch1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelSearch1.Name = "PanelSearch1"
        Me.PanelSearch1.SearchKey = ""
        Me.PanelSearch1.SearchNextPage = 0
        Me.PanelSearch1.Size = New System.Drawing.Size(712, 561)
        Me.PanelSearch1.TabIndex = 13
        '
        'PanelSettings1
        '
        Me.PanelSettings1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelSettings1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSettings1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PanelSettings1.Location = New System.Drawing.Point(0, 0)
        Me.PanelSettings1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelSettings1.Name = "PanelSettings1"
        Me.PanelSettings1.Size = New System.Drawing.Size(712, 561)
        Me.PanelSettings1.TabIndex = 16
        '
        'PanelReg1
        '
        Me.PanelReg1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelReg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelReg1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelReg1.Location = New System.Drawing.Point(0, 0)
        Me.PanelReg1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelReg1.Name = "PanelReg1"
        Me.PanelReg1.Size = New System.Drawing.Size(712, 561)
        Me.PanelReg1.TabIndex = 21
        Me.PanelReg1.Visible = False
        '
        'PanelAbout1
        '
        Me.PanelAbout1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelAbout1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAbout1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PanelAbout1.Location = New System.Drawing.Point(0, 0)
        Me.PanelAbout1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelAbout1.Name = "PanelAbout1"
        Me.PanelAbout1.Size = New System.Drawing.Size(712, 561)
        Me.PanelAbout1.TabIndex = 22
        Me.PanelAbout1.Visible = False
        '
        'PanelConvert1
        '
        Me.PanelConvert1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelConvert1.ConvertOutPath = "test"
        Me.PanelConvert1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelConvert1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PanelConvert1.Location = New System.Drawing.Point(0, 0)
        Me.PanelConvert1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelConvert1.Name = "PanelConvert1"
        Me.PanelConvert1.Size = New System.Drawing.Size(712, 561)
        Me.PanelConvert1.TabIndex = 15
        '
        'PanelDownload1
        '
        Me.PanelDownload1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelDownload1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDownload1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PanelDownload1.Location = New System.Drawing.Point(0, 0)
        Me.PanelDownload1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelDownload1.Name = "PanelDownload1"
        Me.PanelDownload1.Size = New System.Drawing.Size(712, 561)
        Me.PanelDownload1.TabIndex = 23
        '
        'picTitle
        '
        Me.picTitle.Image = My.Resources.Resources.searchico
        Me.picTitle.Location = New System.Drawing.Point(16, 14)
        Me.picTitle.Name = "picTitle"
        Me.picTitle.Size = New System.Drawing.Size(25, 20)
        Me.picTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle.TabIndex = 24
        Me.picTitle.TabStop = False
        '
        'lblDesc
        '
        Me.lblDesc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDesc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblDesc.Location = New System.Drawing.Point(16, 43)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(707, 30)
        Me.lblDesc.TabIndex = 18
        Me.lblDesc.Text = "Description" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Description"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(54, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(33, 14)
        Me.lblTitle.TabIndex = 17
        Me.lblTitle.Text = "Title"
        '
        'CMSHelp
        '
        Me.CMSHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.CMSHelp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMSHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegisterToolStripMenuItem, Me.ToolStripMenuItem1, Me.CommunityToolStripMenuItem, Me.HomePageToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.CMSHelp.Name = "CMSHelp"
        Me.CMSHelp.ShowImageMargin = False
        Me.CMSHelp.Size = New System.Drawing.Size(113, 98)
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.RegisterToolStripMenuItem.Text = "Register..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(109, 6)
        '
        'CommunityToolStripMenuItem
        '
        Me.CommunityToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CommunityToolStripMenuItem.Name = "CommunityToolStripMenuItem"
        Me.CommunityToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.CommunityToolStripMenuItem.Text = "Community"
        '
        'HomePageToolStripMenuItem
        '
        Me.HomePageToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.HomePageToolStripMenuItem.Name = "HomePageToolStripMenuItem"
        Me.HomePageToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.HomePageToolStripMenuItem.Text = "Home Page"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.ContextMenuStrip = Me.CMSNotify
        Me.NotifyIcon1.Visible = True
        '
        'CMSNotify
        '
        Me.CMSNotify.BackgroundImage = My.Resources.Resources.Line_Left
        Me.CMSNotify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CMSNotify.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMSNotify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingToolStripMenuItem, Me.ToolStripMenuItemRegister, Me.AboutToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.CMSNotify.Name = "CMSNotify"
        Me.CMSNotify.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CMSNotify.Size = New System.Drawing.Size(127, 92)
        '
        'SettingToolStripMenuItem
        '
        Me.SettingToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
        Me.SettingToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SettingToolStripMenuItem.Text = "Setting..."
        '
        'ToolStripMenuItemRegister
        '
        Me.ToolStripMenuItemRegister.ForeColor = System.Drawing.Color.Gainsboro
        Me.ToolStripMenuItemRegister.Image = My.Resources.Resources.register
        Me.ToolStripMenuItemRegister.Name = "ToolStripMenuItemRegister"
        Me.ToolStripMenuItemRegister.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItemRegister.Text = "Register..."
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.ForeColor = System.Drawing.Color.Gainsboro
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.AboutToolStripMenuItem1.Text = "About..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.ExitApplication
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'timer_unreg
        '
        Me.timer_unreg.Interval = 800
        '
        'btnResize
        '
        Me.btnResize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResize.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.btnResize.Image = My.Resources.Resources.resize
        Me.btnResize.Location = New System.Drawing.Point(990, 690)
        Me.btnResize.Name = "btnResize"
        Me.btnResize.Size = New System.Drawing.Size(8, 8)
        Me.btnResize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnResize.TabIndex = 21
        Me.btnResize.TabStop = False
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 10
        '
        'cmsMain
        '
        Me.cmsMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmsMain.BackColor = System.Drawing.Color.Black
        Me.cmsMain.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.cmsMain.isAutoSize = True
        Me.cmsMain.Location = New System.Drawing.Point(878, 27)
        Me.cmsMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmsMain.Name = "cmsMain"
        Me.cmsMain.Size = New System.Drawing.Size(113, 122)
        Me.cmsMain.TabIndex = 16
        Me.cmsMain.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.cmsMain)
        Me.Controls.Add(Me.btnResize)
        Me.Controls.Add(Me.Panel_Left_BG_Gray)
        Me.Controls.Add(Me.Panel_Right_BG)
        Me.Controls.Add(Me.Panel_Top_BG_Gray)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(925, 700)
        Me.Name = "frmMain"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Episode Downloader"
        Me.TopMost = True
        Me.Panel_Top_BG_Gray.ResumeLayout(False)
        Me.Panel_Top.ResumeLayout(False)
        Me.Panel_Top.PerformLayout()
        CType(Me.btnMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRecordStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnhelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Left_BG_Gray.ResumeLayout(False)
        Me.Panel_Left.ResumeLayout(False)
        Me.Panel_Left.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Right_BG.ResumeLayout(False)
        Me.Panel_Right_BG.PerformLayout()
        Me.PanelRightContainer.ResumeLayout(False)
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMSHelp.ResumeLayout(False)
        Me.CMSNotify.ResumeLayout(False)
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel_Top_BG_Gray As System.Windows.Forms.Panel
    Friend WithEvents Panel_Left_BG_Gray As System.Windows.Forms.Panel
    Friend WithEvents Panel_Top As System.Windows.Forms.Panel
    Friend WithEvents Panel_Left As System.Windows.Forms.Panel
    Friend WithEvents Panel_Right_BG As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnMin As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSearch1 As EpisodeDownloader.PanelSearch
    Friend WithEvents btnOptions As System.Windows.Forms.PictureBox
    Friend WithEvents btnhelp As System.Windows.Forms.PictureBox
    Friend WithEvents CMSHelp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelConvert1 As EpisodeDownloader.PanelConvert
    Friend WithEvents PanelSettings1 As EpisodeDownloader.PanelSettings
    Friend WithEvents btnReg As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PanelAbout1 As EpisodeDownloader.PanelAbout
    Friend WithEvents PanelReg1 As EpisodeDownloader.PanelReg
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CommunityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HomePageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents CMSNotify As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SettingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelDownload1 As EpisodeDownloader.PanelDownload
    Friend WithEvents cmsMain As EpisodeDownloader.ctl_context_menu
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
    Friend WithEvents MediaPlayer As EpisodeDownloader.ctl_media_player
    Friend WithEvents MyUpdate1 As EpisodeDownloader.myUpdate
    Friend WithEvents NavSearch As EpisodeDownloader.ctl_tab_button
    Friend WithEvents NavDownload As EpisodeDownloader.ctl_tab_button
    Friend WithEvents NavConvert As EpisodeDownloader.ctl_tab_button
    Friend WithEvents NavSetting As EpisodeDownloader.ctl_tab_button
    Friend WithEvents llRecord As System.Windows.Forms.LinkLabel
    Friend WithEvents picRecordStatus As System.Windows.Forms.PictureBox
    Friend WithEvents PanelRightContainer As System.Windows.Forms.Panel
    Friend WithEvents Ctl_get_latest_news1 As EpisodeDownloader.ctl_get_latest_news
    Friend WithEvents NavLiveTV As EpisodeDownloader.ctl_tab_button
    Friend WithEvents PanelTV1 As EpisodeDownloader.PanelTV
    Friend WithEvents timer_unreg As System.Windows.Forms.Timer
    Friend WithEvents btnResize As System.Windows.Forms.PictureBox
    Friend WithEvents TimerOpacity As Timer
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Ctl_share1 As ctl_share
    Friend WithEvents btnMax As PictureBox
End Class
