<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_media_player
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctl_media_player))
        Me.lblFileSize = New System.Windows.Forms.Label()
        Me.lblPlayedTime = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.PanelOutside = New System.Windows.Forms.Panel()
        Me.PanelPlayer = New System.Windows.Forms.Panel()
        Me.picAD = New System.Windows.Forms.PictureBox()
        Me.MediaPlayer = New EpisodeDownloader.ctl_player()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelControl = New System.Windows.Forms.Panel()
        Me.btnStop = New System.Windows.Forms.PictureBox()
        Me.player_trackbar = New EpisodeDownloader.ctl_player_trackbar()
        Me.btnVolume = New System.Windows.Forms.PictureBox()
        Me.btnFull = New System.Windows.Forms.PictureBox()
        Me.btnPlay = New System.Windows.Forms.PictureBox()
        Me.MyVolume1 = New EpisodeDownloader.myVolume()
        Me.PanelOutside.SuspendLayout()
        Me.PanelPlayer.SuspendLayout()
        CType(Me.picAD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl.SuspendLayout()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFileSize
        '
        Me.lblFileSize.AutoSize = True
        Me.lblFileSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblFileSize.Location = New System.Drawing.Point(0, 228)
        Me.lblFileSize.Name = "lblFileSize"
        Me.lblFileSize.Size = New System.Drawing.Size(89, 13)
        Me.lblFileSize.TabIndex = 5
        Me.lblFileSize.Text = "File size: 3.54Mib"
        '
        'lblPlayedTime
        '
        Me.lblPlayedTime.AutoSize = True
        Me.lblPlayedTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblPlayedTime.Location = New System.Drawing.Point(122, 227)
        Me.lblPlayedTime.Name = "lblPlayedTime"
        Me.lblPlayedTime.Size = New System.Drawing.Size(105, 13)
        Me.lblPlayedTime.TabIndex = 4
        Me.lblPlayedTime.Text = "00:02:03 / 00:05:00"
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(3, 7)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(221, 14)
        Me.lblTitle.TabIndex = 7
        Me.lblTitle.Text = "Episode Downloader"
        '
        'PanelOutside
        '
        Me.PanelOutside.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.PanelOutside.Controls.Add(Me.PanelPlayer)
        Me.PanelOutside.Location = New System.Drawing.Point(1, 26)
        Me.PanelOutside.Name = "PanelOutside"
        Me.PanelOutside.Size = New System.Drawing.Size(228, 173)
        Me.PanelOutside.TabIndex = 8
        '
        'PanelPlayer
        '
        Me.PanelPlayer.BackColor = System.Drawing.Color.Black
        Me.PanelPlayer.Controls.Add(Me.picAD)
        Me.PanelPlayer.Controls.Add(Me.MediaPlayer)
        Me.PanelPlayer.Location = New System.Drawing.Point(1, 1)
        Me.PanelPlayer.Name = "PanelPlayer"
        Me.PanelPlayer.Size = New System.Drawing.Size(226, 171)
        Me.PanelPlayer.TabIndex = 0
        '
        'picAD
        '
        Me.picAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAD.Image = Global.EpisodeDownloader.My.Resources.Resources.playerbg
        Me.picAD.Location = New System.Drawing.Point(0, 0)
        Me.picAD.Name = "picAD"
        Me.picAD.Size = New System.Drawing.Size(226, 171)
        Me.picAD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAD.TabIndex = 1
        Me.picAD.TabStop = False
        '
        'MediaPlayer
        '
        Me.MediaPlayer.cInfo = Nothing
        Me.MediaPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MediaPlayer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MediaPlayer.KeepAspect = True
        Me.MediaPlayer.LineWidth = 3
        Me.MediaPlayer.Location = New System.Drawing.Point(0, 0)
        Me.MediaPlayer.MediaInfo = Nothing
        Me.MediaPlayer.MediaType = EpisodeDownloader.Zenvitor.Mplayer.MediaFileType.BothVideoAndAudio
        Me.MediaPlayer.Name = "MediaPlayer"
        Me.MediaPlayer.PlayedSeconds = 0
        Me.MediaPlayer.ShowCrop = False
        Me.MediaPlayer.Size = New System.Drawing.Size(226, 171)
        Me.MediaPlayer.TabIndex = 2
        Me.MediaPlayer.VideoHeight = 0
        Me.MediaPlayer.VideoWidth = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 300
        '
        'PanelControl
        '
        Me.PanelControl.BackgroundImage = Global.EpisodeDownloader.My.Resources.Resources.PlayerControl_bg
        Me.PanelControl.Controls.Add(Me.btnStop)
        Me.PanelControl.Controls.Add(Me.player_trackbar)
        Me.PanelControl.Controls.Add(Me.btnVolume)
        Me.PanelControl.Controls.Add(Me.btnFull)
        Me.PanelControl.Controls.Add(Me.btnPlay)
        Me.PanelControl.Controls.Add(Me.MyVolume1)
        Me.PanelControl.Location = New System.Drawing.Point(1, 200)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(228, 20)
        Me.PanelControl.TabIndex = 9
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.Enabled = False
        Me.btnStop.Image = Global.EpisodeDownloader.My.Resources.Resources.stopplay1
        Me.btnStop.Location = New System.Drawing.Point(27, 0)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(22, 20)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStop.TabIndex = 122
        Me.btnStop.TabStop = False
        '
        'player_trackbar
        '
        Me.player_trackbar.BackColor = System.Drawing.Color.Black
        Me.player_trackbar.BackgroundImage = CType(resources.GetObject("player_trackbar.BackgroundImage"), System.Drawing.Image)
        Me.player_trackbar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.player_trackbar.Enabled = False
        Me.player_trackbar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.player_trackbar.Location = New System.Drawing.Point(54, 7)
        Me.player_trackbar.Max = 100
        Me.player_trackbar.Min = 0
        Me.player_trackbar.Name = "player_trackbar"
        Me.player_trackbar.Size = New System.Drawing.Size(73, 8)
        Me.player_trackbar.TabIndex = 5
        Me.player_trackbar.Value = 0
        '
        'btnVolume
        '
        Me.btnVolume.Image = Global.EpisodeDownloader.My.Resources.Resources.volume_normal
        Me.btnVolume.Location = New System.Drawing.Point(132, 0)
        Me.btnVolume.Name = "btnVolume"
        Me.btnVolume.Size = New System.Drawing.Size(22, 20)
        Me.btnVolume.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnVolume.TabIndex = 4
        Me.btnVolume.TabStop = False
        '
        'btnFull
        '
        Me.btnFull.Enabled = False
        Me.btnFull.Image = Global.EpisodeDownloader.My.Resources.Resources.fullscreen_1
        Me.btnFull.Location = New System.Drawing.Point(202, 0)
        Me.btnFull.Name = "btnFull"
        Me.btnFull.Size = New System.Drawing.Size(25, 20)
        Me.btnFull.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnFull.TabIndex = 3
        Me.btnFull.TabStop = False
        '
        'btnPlay
        '
        Me.btnPlay.Enabled = False
        Me.btnPlay.Image = Global.EpisodeDownloader.My.Resources.Resources.play_1
        Me.btnPlay.Location = New System.Drawing.Point(2, 0)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(21, 20)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 2
        Me.btnPlay.TabStop = False
        '
        'MyVolume1
        '
        Me.MyVolume1.BackgroundImage = CType(resources.GetObject("MyVolume1.BackgroundImage"), System.Drawing.Image)
        Me.MyVolume1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MyVolume1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyVolume1.Location = New System.Drawing.Point(156, 6)
        Me.MyVolume1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyVolume1.Name = "MyVolume1"
        Me.MyVolume1.Size = New System.Drawing.Size(41, 8)
        Me.MyVolume1.TabIndex = 1
        Me.MyVolume1.Value = 10
        '
        'ctl_media_player
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.PanelControl)
        Me.Controls.Add(Me.PanelOutside)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblFileSize)
        Me.Controls.Add(Me.lblPlayedTime)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ctl_media_player"
        Me.Size = New System.Drawing.Size(230, 246)
        Me.PanelOutside.ResumeLayout(False)
        Me.PanelPlayer.ResumeLayout(False)
        CType(Me.picAD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl.ResumeLayout(False)
        Me.PanelControl.PerformLayout()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFileSize As System.Windows.Forms.Label
    Friend WithEvents lblPlayedTime As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents player_trackbar As EpisodeDownloader.ctl_player_trackbar
    Friend WithEvents btnVolume As System.Windows.Forms.PictureBox
    Friend WithEvents MediaPlayer As EpisodeDownloader.ctl_player
    Friend WithEvents btnFull As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents PanelControl As System.Windows.Forms.Panel
    Friend WithEvents MyVolume1 As EpisodeDownloader.myVolume
    Friend WithEvents PanelOutside As System.Windows.Forms.Panel
    Friend WithEvents PanelPlayer As System.Windows.Forms.Panel
    Friend WithEvents picAD As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
