<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFullPlayer
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFullPlayer))
        Me.PanelPlayer = New System.Windows.Forms.Panel()
        Me.pLivetvProgress = New System.Windows.Forms.Panel()
        Me.btnCloseLoading = New System.Windows.Forms.PictureBox()
        Me.lblBuffer = New System.Windows.Forms.Label()
        Me.PanelShortcutKey = New System.Windows.Forms.Panel()
        Me.btnCloseShortcutKeys = New System.Windows.Forms.PictureBox()
        Me.lblShortcutKeys = New System.Windows.Forms.Label()
        Me.SplitContainerShortcutKeys = New System.Windows.Forms.SplitContainer()
        Me.picAD = New System.Windows.Forms.PictureBox()
        Me.MediaPlayer = New EpisodeDownloader.ctl_player()
        Me.PanelControl1 = New System.Windows.Forms.Panel()
        Me.btnFull = New System.Windows.Forms.PictureBox()
        Me.btnResize = New System.Windows.Forms.PictureBox()
        Me.lblPlayedTime = New System.Windows.Forms.Label()
        Me.llDoubleSize = New System.Windows.Forms.LinkLabel()
        Me.llNormalSize = New System.Windows.Forms.LinkLabel()
        Me.llHalfSize = New System.Windows.Forms.LinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MyVolume1 = New EpisodeDownloader.myVolume()
        Me.btnVolume = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.player_trackbar = New EpisodeDownloader.ctl_player_trackbar()
        Me.btnStop = New System.Windows.Forms.PictureBox()
        Me.btnPlay = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelPlayerControl = New System.Windows.Forms.Panel()
        Me.btnhelp = New System.Windows.Forms.PictureBox()
        Me.TimerCheckCanPlay = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGetDuration = New System.Windows.Forms.Timer(Me.components)
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.MyFormFullPlayer1 = New EpisodeDownloader.myFormFullPlayer()
        Me.PanelPlayer.SuspendLayout()
        Me.pLivetvProgress.SuspendLayout()
        CType(Me.btnCloseLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelShortcutKey.SuspendLayout()
        CType(Me.btnCloseShortcutKeys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerShortcutKeys.SuspendLayout()
        CType(Me.picAD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.btnFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPlayerControl.SuspendLayout()
        CType(Me.btnhelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelPlayer
        '
        Me.PanelPlayer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPlayer.Controls.Add(Me.pLivetvProgress)
        Me.PanelPlayer.Controls.Add(Me.PanelShortcutKey)
        Me.PanelPlayer.Controls.Add(Me.picAD)
        Me.PanelPlayer.Controls.Add(Me.MediaPlayer)
        Me.PanelPlayer.Location = New System.Drawing.Point(5, 29)
        Me.PanelPlayer.Name = "PanelPlayer"
        Me.PanelPlayer.Size = New System.Drawing.Size(638, 450)
        Me.PanelPlayer.TabIndex = 2
        '
        'pLivetvProgress
        '
        Me.pLivetvProgress.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pLivetvProgress.Controls.Add(Me.btnCloseLoading)
        Me.pLivetvProgress.Controls.Add(Me.lblBuffer)
        Me.pLivetvProgress.Dock = System.Windows.Forms.DockStyle.Top
        Me.pLivetvProgress.Location = New System.Drawing.Point(0, 0)
        Me.pLivetvProgress.Name = "pLivetvProgress"
        Me.pLivetvProgress.Size = New System.Drawing.Size(638, 16)
        Me.pLivetvProgress.TabIndex = 7
        Me.pLivetvProgress.Visible = False
        '
        'btnCloseLoading
        '
        Me.btnCloseLoading.BackColor = System.Drawing.Color.Transparent
        Me.btnCloseLoading.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCloseLoading.Image = My.Resources.close1
        Me.btnCloseLoading.Location = New System.Drawing.Point(622, 0)
        Me.btnCloseLoading.Name = "btnCloseLoading"
        Me.btnCloseLoading.Size = New System.Drawing.Size(16, 16)
        Me.btnCloseLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnCloseLoading.TabIndex = 8
        Me.btnCloseLoading.TabStop = False
        '
        'lblBuffer
        '
        Me.lblBuffer.AutoEllipsis = True
        Me.lblBuffer.BackColor = System.Drawing.Color.Transparent
        Me.lblBuffer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBuffer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBuffer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuffer.ForeColor = System.Drawing.Color.Silver
        Me.lblBuffer.Location = New System.Drawing.Point(0, 0)
        Me.lblBuffer.Margin = New System.Windows.Forms.Padding(0)
        Me.lblBuffer.Name = "lblBuffer"
        Me.lblBuffer.Size = New System.Drawing.Size(638, 16)
        Me.lblBuffer.TabIndex = 7
        Me.lblBuffer.Text = "Loading..."
        Me.lblBuffer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelShortcutKey
        '
        Me.PanelShortcutKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelShortcutKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelShortcutKey.Controls.Add(Me.btnCloseShortcutKeys)
        Me.PanelShortcutKey.Controls.Add(Me.lblShortcutKeys)
        Me.PanelShortcutKey.Controls.Add(Me.SplitContainerShortcutKeys)
        Me.PanelShortcutKey.Location = New System.Drawing.Point(458, 251)
        Me.PanelShortcutKey.Name = "PanelShortcutKey"
        Me.PanelShortcutKey.Size = New System.Drawing.Size(174, 193)
        Me.PanelShortcutKey.TabIndex = 2
        '
        'btnCloseShortcutKeys
        '
        Me.btnCloseShortcutKeys.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseShortcutKeys.BackColor = System.Drawing.Color.Transparent
        Me.btnCloseShortcutKeys.Image = My.Resources.close1
        Me.btnCloseShortcutKeys.Location = New System.Drawing.Point(149, 9)
        Me.btnCloseShortcutKeys.Name = "btnCloseShortcutKeys"
        Me.btnCloseShortcutKeys.Size = New System.Drawing.Size(16, 16)
        Me.btnCloseShortcutKeys.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnCloseShortcutKeys.TabIndex = 5
        Me.btnCloseShortcutKeys.TabStop = False
        '
        'lblShortcutKeys
        '
        Me.lblShortcutKeys.AutoEllipsis = True
        Me.lblShortcutKeys.AutoSize = True
        Me.lblShortcutKeys.BackColor = System.Drawing.Color.Transparent
        Me.lblShortcutKeys.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShortcutKeys.ForeColor = System.Drawing.Color.Silver
        Me.lblShortcutKeys.Location = New System.Drawing.Point(5, 8)
        Me.lblShortcutKeys.Name = "lblShortcutKeys"
        Me.lblShortcutKeys.Size = New System.Drawing.Size(84, 14)
        Me.lblShortcutKeys.TabIndex = 1
        Me.lblShortcutKeys.Text = "Shortcut Keys"
        Me.lblShortcutKeys.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitContainerShortcutKeys
        '
        Me.SplitContainerShortcutKeys.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.SplitContainerShortcutKeys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitContainerShortcutKeys.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerShortcutKeys.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainerShortcutKeys.ForeColor = System.Drawing.Color.Gray
        Me.SplitContainerShortcutKeys.Location = New System.Drawing.Point(0, 31)
        Me.SplitContainerShortcutKeys.Name = "SplitContainerShortcutKeys"
        Me.SplitContainerShortcutKeys.Size = New System.Drawing.Size(172, 160)
        Me.SplitContainerShortcutKeys.SplitterDistance = 146
        Me.SplitContainerShortcutKeys.SplitterWidth = 1
        Me.SplitContainerShortcutKeys.TabIndex = 0
        '
        'picAD
        '
        Me.picAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.picAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAD.Image = My.Resources.playerbg
        Me.picAD.Location = New System.Drawing.Point(0, 0)
        Me.picAD.Name = "picAD"
        Me.picAD.Size = New System.Drawing.Size(638, 450)
        Me.picAD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picAD.TabIndex = 1
        Me.picAD.TabStop = False
        '
        'MediaPlayer
        '
        Me.MediaPlayer.cInfo = Nothing
        Me.MediaPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MediaPlayer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MediaPlayer.KeepAspect = False
        Me.MediaPlayer.LineWidth = 3
        Me.MediaPlayer.Location = New System.Drawing.Point(0, 0)
        Me.MediaPlayer.MediaInfo = Nothing
        Me.MediaPlayer.MediaType = EpisodeDownloader.Zenvitor.Mplayer.MediaFileType.BothVideoAndAudio
        Me.MediaPlayer.Name = "MediaPlayer"
        Me.MediaPlayer.PlayedSeconds = 0
        Me.MediaPlayer.ShowCrop = False
        Me.MediaPlayer.Size = New System.Drawing.Size(638, 450)
        Me.MediaPlayer.TabIndex = 0
        Me.MediaPlayer.VideoHeight = 0
        Me.MediaPlayer.VideoWidth = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.BackgroundImage = My.Resources.player_control_bg
        Me.PanelControl1.Controls.Add(Me.btnFull)
        Me.PanelControl1.Controls.Add(Me.btnResize)
        Me.PanelControl1.Controls.Add(Me.lblPlayedTime)
        Me.PanelControl1.Controls.Add(Me.llDoubleSize)
        Me.PanelControl1.Controls.Add(Me.llNormalSize)
        Me.PanelControl1.Controls.Add(Me.llHalfSize)
        Me.PanelControl1.Controls.Add(Me.PictureBox3)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.MyVolume1)
        Me.PanelControl1.Controls.Add(Me.btnVolume)
        Me.PanelControl1.Controls.Add(Me.PictureBox2)
        Me.PanelControl1.Controls.Add(Me.player_trackbar)
        Me.PanelControl1.Controls.Add(Me.btnStop)
        Me.PanelControl1.Controls.Add(Me.btnPlay)
        Me.PanelControl1.Location = New System.Drawing.Point(1, 1)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(642, 20)
        Me.PanelControl1.TabIndex = 8
        '
        'btnFull
        '
        Me.btnFull.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFull.Image = My.Resources.fullscreen_1
        Me.btnFull.Location = New System.Drawing.Point(533, 0)
        Me.btnFull.Name = "btnFull"
        Me.btnFull.Size = New System.Drawing.Size(25, 20)
        Me.btnFull.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnFull.TabIndex = 130
        Me.btnFull.TabStop = False
        '
        'btnResize
        '
        Me.btnResize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResize.BackColor = System.Drawing.Color.Transparent
        Me.btnResize.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.btnResize.Image = My.Resources.resize
        Me.btnResize.Location = New System.Drawing.Point(633, 12)
        Me.btnResize.Name = "btnResize"
        Me.btnResize.Size = New System.Drawing.Size(8, 8)
        Me.btnResize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnResize.TabIndex = 129
        Me.btnResize.TabStop = False
        '
        'lblPlayedTime
        '
        Me.lblPlayedTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayedTime.AutoSize = True
        Me.lblPlayedTime.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayedTime.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayedTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.lblPlayedTime.Location = New System.Drawing.Point(355, 3)
        Me.lblPlayedTime.Name = "lblPlayedTime"
        Me.lblPlayedTime.Size = New System.Drawing.Size(105, 13)
        Me.lblPlayedTime.TabIndex = 128
        Me.lblPlayedTime.Text = "00:00:00 / 00:00:00"
        '
        'llDoubleSize
        '
        Me.llDoubleSize.ActiveLinkColor = System.Drawing.Color.White
        Me.llDoubleSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llDoubleSize.AutoSize = True
        Me.llDoubleSize.BackColor = System.Drawing.Color.Transparent
        Me.llDoubleSize.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llDoubleSize.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llDoubleSize.LinkColor = System.Drawing.Color.Gray
        Me.llDoubleSize.Location = New System.Drawing.Point(512, 3)
        Me.llDoubleSize.Name = "llDoubleSize"
        Me.llDoubleSize.Size = New System.Drawing.Size(19, 13)
        Me.llDoubleSize.TabIndex = 127
        Me.llDoubleSize.TabStop = True
        Me.llDoubleSize.Text = "2x"
        '
        'llNormalSize
        '
        Me.llNormalSize.ActiveLinkColor = System.Drawing.Color.White
        Me.llNormalSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llNormalSize.AutoSize = True
        Me.llNormalSize.BackColor = System.Drawing.Color.Transparent
        Me.llNormalSize.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llNormalSize.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llNormalSize.LinkColor = System.Drawing.Color.Gray
        Me.llNormalSize.Location = New System.Drawing.Point(492, 3)
        Me.llNormalSize.Name = "llNormalSize"
        Me.llNormalSize.Size = New System.Drawing.Size(19, 13)
        Me.llNormalSize.TabIndex = 126
        Me.llNormalSize.TabStop = True
        Me.llNormalSize.Text = "1x"
        '
        'llHalfSize
        '
        Me.llHalfSize.ActiveLinkColor = System.Drawing.Color.White
        Me.llHalfSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llHalfSize.AutoSize = True
        Me.llHalfSize.BackColor = System.Drawing.Color.Transparent
        Me.llHalfSize.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llHalfSize.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llHalfSize.LinkColor = System.Drawing.Color.Gray
        Me.llHalfSize.Location = New System.Drawing.Point(468, 3)
        Me.llHalfSize.Name = "llHalfSize"
        Me.llHalfSize.Size = New System.Drawing.Size(23, 13)
        Me.llHalfSize.TabIndex = 0
        Me.llHalfSize.TabStop = True
        Me.llHalfSize.Text = "1/2"
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = My.Resources.player_control_line
        Me.PictureBox3.Location = New System.Drawing.Point(463, 1)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(2, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 125
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.player_control_line
        Me.PictureBox1.Location = New System.Drawing.Point(25, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(2, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 123
        Me.PictureBox1.TabStop = False
        '
        'MyVolume1
        '
        Me.MyVolume1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyVolume1.BackgroundImage = CType(resources.GetObject("MyVolume1.BackgroundImage"), System.Drawing.Image)
        Me.MyVolume1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MyVolume1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyVolume1.Location = New System.Drawing.Point(589, 6)
        Me.MyVolume1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyVolume1.Name = "MyVolume1"
        Me.MyVolume1.Size = New System.Drawing.Size(41, 8)
        Me.MyVolume1.TabIndex = 5
        Me.MyVolume1.Value = 10
        '
        'btnVolume
        '
        Me.btnVolume.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVolume.Image = My.Resources.volume_normal
        Me.btnVolume.Location = New System.Drawing.Point(564, 0)
        Me.btnVolume.Name = "btnVolume"
        Me.btnVolume.Size = New System.Drawing.Size(22, 20)
        Me.btnVolume.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnVolume.TabIndex = 6
        Me.btnVolume.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = My.Resources.player_control_line
        Me.PictureBox2.Location = New System.Drawing.Point(561, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(2, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 124
        Me.PictureBox2.TabStop = False
        '
        'player_trackbar
        '
        Me.player_trackbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.player_trackbar.BackColor = System.Drawing.Color.Black
        Me.player_trackbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.player_trackbar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.player_trackbar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.player_trackbar.Location = New System.Drawing.Point(57, 7)
        Me.player_trackbar.Max = 100
        Me.player_trackbar.Min = 0
        Me.player_trackbar.Name = "player_trackbar"
        Me.player_trackbar.Size = New System.Drawing.Size(294, 8)
        Me.player_trackbar.TabIndex = 7
        Me.player_trackbar.Value = 0
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.Image = My.Resources.stopplay1
        Me.btnStop.Location = New System.Drawing.Point(25, 0)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(22, 20)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStop.TabIndex = 122
        Me.btnStop.TabStop = False
        '
        'btnPlay
        '
        Me.btnPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPlay.Image = My.Resources.play_1
        Me.btnPlay.Location = New System.Drawing.Point(2, 0)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(21, 20)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 3
        Me.btnPlay.TabStop = False
        '
        'PanelPlayerControl
        '
        Me.PanelPlayerControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPlayerControl.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(19, Byte), Integer))
        Me.PanelPlayerControl.Controls.Add(Me.PanelControl1)
        Me.PanelPlayerControl.Location = New System.Drawing.Point(3, 480)
        Me.PanelPlayerControl.Name = "PanelPlayerControl"
        Me.PanelPlayerControl.Size = New System.Drawing.Size(642, 22)
        Me.PanelPlayerControl.TabIndex = 0
        '
        'btnhelp
        '
        Me.btnhelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnhelp.BackColor = System.Drawing.Color.Transparent
        Me.btnhelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnhelp.Image = My.Resources.help1
        Me.btnhelp.Location = New System.Drawing.Point(567, 10)
        Me.btnhelp.Name = "btnhelp"
        Me.btnhelp.Size = New System.Drawing.Size(12, 12)
        Me.btnhelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnhelp.TabIndex = 6
        Me.btnhelp.TabStop = False
        '
        'TimerCheckCanPlay
        '
        Me.TimerCheckCanPlay.Interval = 2000
        '
        'TimerGetDuration
        '
        Me.TimerGetDuration.Interval = 5000
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'MyFormFullPlayer1
        '
        Me.MyFormFullPlayer1.BackColor = System.Drawing.Color.Black
        Me.MyFormFullPlayer1.Disposed = False
        Me.MyFormFullPlayer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyFormFullPlayer1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyFormFullPlayer1.Location = New System.Drawing.Point(1, 1)
        Me.MyFormFullPlayer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyFormFullPlayer1.MoveForm = Me
        Me.MyFormFullPlayer1.Name = "MyFormFullPlayer1"
        Me.MyFormFullPlayer1.ResizePic = Me.btnResize
        Me.MyFormFullPlayer1.Size = New System.Drawing.Size(646, 503)
        Me.MyFormFullPlayer1.TabIndex = 1
        Me.MyFormFullPlayer1.Title = "Media Player"
        '
        'frmFullPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(648, 505)
        Me.Controls.Add(Me.btnhelp)
        Me.Controls.Add(Me.PanelPlayerControl)
        Me.Controls.Add(Me.PanelPlayer)
        Me.Controls.Add(Me.MyFormFullPlayer1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimumSize = New System.Drawing.Size(500, 350)
        Me.Name = "frmFullPlayer"
        Me.Opacity = 0R
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Media Player"
        Me.PanelPlayer.ResumeLayout(False)
        Me.pLivetvProgress.ResumeLayout(False)
        Me.pLivetvProgress.PerformLayout()
        CType(Me.btnCloseLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelShortcutKey.ResumeLayout(False)
        Me.PanelShortcutKey.PerformLayout()
        CType(Me.btnCloseShortcutKeys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerShortcutKeys.ResumeLayout(False)
        CType(Me.picAD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.btnFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPlayerControl.ResumeLayout(False)
        CType(Me.btnhelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyFormFullPlayer1 As myFormFullPlayer
    Friend WithEvents PanelPlayer As System.Windows.Forms.Panel
    Friend WithEvents PanelControl1 As System.Windows.Forms.Panel
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents btnVolume As System.Windows.Forms.PictureBox
    Friend WithEvents MyVolume1 As EpisodeDownloader.myVolume
    Friend WithEvents player_trackbar As EpisodeDownloader.ctl_player_trackbar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents MediaPlayer As EpisodeDownloader.ctl_player
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents llHalfSize As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelPlayerControl As System.Windows.Forms.Panel
    Friend WithEvents llDoubleSize As System.Windows.Forms.LinkLabel
    Friend WithEvents llNormalSize As System.Windows.Forms.LinkLabel
    Friend WithEvents picAD As System.Windows.Forms.PictureBox
    Friend WithEvents lblPlayedTime As System.Windows.Forms.Label
    Friend WithEvents PanelShortcutKey As System.Windows.Forms.Panel
    Friend WithEvents SplitContainerShortcutKeys As System.Windows.Forms.SplitContainer
    Friend WithEvents lblShortcutKeys As System.Windows.Forms.Label
    Friend WithEvents btnCloseShortcutKeys As System.Windows.Forms.PictureBox
    Friend WithEvents btnhelp As System.Windows.Forms.PictureBox
    Friend WithEvents TimerCheckCanPlay As System.Windows.Forms.Timer
    Friend WithEvents TimerGetDuration As System.Windows.Forms.Timer
    Friend WithEvents btnResize As System.Windows.Forms.PictureBox
    Friend WithEvents pLivetvProgress As System.Windows.Forms.Panel
    Friend WithEvents btnCloseLoading As System.Windows.Forms.PictureBox
    Friend WithEvents lblBuffer As System.Windows.Forms.Label
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents btnFull As System.Windows.Forms.PictureBox
End Class
