<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myPlayer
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(myPlayer))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnVolume = New System.Windows.Forms.PictureBox
        Me.btnFull = New System.Windows.Forms.PictureBox
        Me.btnPlay = New System.Windows.Forms.PictureBox
        Me.btnStop = New System.Windows.Forms.PictureBox
        Me.MyTrackBar1 = New EpisodeDownloader.myTrackBar
        Me.MyVolume1 = New EpisodeDownloader.myVolume
        Me.UC_VideoPlayer1 = New EpisodeDownloader.UC_VideoPlayer
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(228, 173)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Controls.Add(Me.UC_VideoPlayer1)
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(226, 171)
        Me.Panel3.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.playerbg
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(226, 171)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.PlayerControl_bg
        Me.Panel2.Controls.Add(Me.btnStop)
        Me.Panel2.Controls.Add(Me.MyTrackBar1)
        Me.Panel2.Controls.Add(Me.btnVolume)
        Me.Panel2.Controls.Add(Me.btnFull)
        Me.Panel2.Controls.Add(Me.btnPlay)
        Me.Panel2.Controls.Add(Me.MyVolume1)
        Me.Panel2.Location = New System.Drawing.Point(1, 175)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(228, 20)
        Me.Panel2.TabIndex = 1
        '
        'btnVolume
        '
        Me.btnVolume.Image = My.Resources.Resources.volume_1
        Me.btnVolume.Location = New System.Drawing.Point(132, 0)
        Me.btnVolume.Name = "btnVolume"
        Me.btnVolume.Size = New System.Drawing.Size(22, 20)
        Me.btnVolume.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnVolume.TabIndex = 4
        Me.btnVolume.TabStop = False
        '
        'btnFull
        '
        Me.btnFull.Image = My.Resources.Resources.fullscreen_1
        Me.btnFull.Location = New System.Drawing.Point(202, -1)
        Me.btnFull.Name = "btnFull"
        Me.btnFull.Size = New System.Drawing.Size(25, 20)
        Me.btnFull.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnFull.TabIndex = 3
        Me.btnFull.TabStop = False
        '
        'btnPlay
        '
        Me.btnPlay.Image = My.Resources.Resources.play_1
        Me.btnPlay.Location = New System.Drawing.Point(2, 0)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(21, 20)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 2
        Me.btnPlay.TabStop = False
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.Image = My.Resources.Resources.stopplay1
        Me.btnStop.Location = New System.Drawing.Point(27, 0)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(22, 20)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStop.TabIndex = 122
        Me.btnStop.TabStop = False
        '
        'MyTrackBar1
        '
        Me.MyTrackBar1.BackgroundImage = CType(resources.GetObject("MyTrackBar1.BackgroundImage"), System.Drawing.Image)
        Me.MyTrackBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MyTrackBar1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.MyTrackBar1.Location = New System.Drawing.Point(54, 7)
        Me.MyTrackBar1.Max = 100
        Me.MyTrackBar1.Min = 0
        Me.MyTrackBar1.Name = "MyTrackBar1"
        Me.MyTrackBar1.Size = New System.Drawing.Size(73, 8)
        Me.MyTrackBar1.TabIndex = 5
        Me.MyTrackBar1.Value = 0
        '
        'MyVolume1
        '
        Me.MyVolume1.BackgroundImage = CType(resources.GetObject("MyVolume1.BackgroundImage"), System.Drawing.Image)
        Me.MyVolume1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MyVolume1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.MyVolume1.Location = New System.Drawing.Point(156, 6)
        Me.MyVolume1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyVolume1.Name = "MyVolume1"
        Me.MyVolume1.Size = New System.Drawing.Size(41, 8)
        Me.MyVolume1.TabIndex = 1
        Me.MyVolume1.Value = 10
        '
        'UC_VideoPlayer1
        '
        Me.UC_VideoPlayer1.BackColor = System.Drawing.Color.DimGray
        Me.UC_VideoPlayer1.Crop_Height = 0
        Me.UC_VideoPlayer1.Crop_Width = 0
        Me.UC_VideoPlayer1.CurrentAudio = Nothing
        Me.UC_VideoPlayer1.CurrentImage = Nothing
        Me.UC_VideoPlayer1.CurrentSubtitle = Nothing
        Me.UC_VideoPlayer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UC_VideoPlayer1.FileName = Nothing
        Me.UC_VideoPlayer1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UC_VideoPlayer1.Length = CType(0, Long)
        Me.UC_VideoPlayer1.Location = New System.Drawing.Point(0, 0)
        Me.UC_VideoPlayer1.Margin_Left = 0
        Me.UC_VideoPlayer1.Margin_Top = 0
        Me.UC_VideoPlayer1.MeidaType = EpisodeDownloader.MediaType.video_audio
        Me.UC_VideoPlayer1.Mute = False
        Me.UC_VideoPlayer1.Name = "UC_VideoPlayer1"
        Me.UC_VideoPlayer1.Show_Player_Background = False
        Me.UC_VideoPlayer1.ShowCrop = False
        Me.UC_VideoPlayer1.Size = New System.Drawing.Size(226, 171)
        Me.UC_VideoPlayer1.Sub_Delay = 0
        Me.UC_VideoPlayer1.Sub_Pos = 100
        Me.UC_VideoPlayer1.Sub_Scale = 5
        Me.UC_VideoPlayer1.TabIndex = 2
        Me.UC_VideoPlayer1.TimePosition = 0
        Me.UC_VideoPlayer1.USE_3D_DRIVER = False
        Me.UC_VideoPlayer1.Video_Brightness = 0
        Me.UC_VideoPlayer1.Video_Contrast = 0
        Me.UC_VideoPlayer1.Video_Height = 0
        Me.UC_VideoPlayer1.Video_Saturation = 0
        Me.UC_VideoPlayer1.Video_Width = 0
        Me.UC_VideoPlayer1.Volume = CType(100, Double)
        '
        'myPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(19, Byte), Integer))
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Name = "myPlayer"
        Me.Size = New System.Drawing.Size(230, 196)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.btnVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MyVolume1 As EpisodeDownloader.myVolume
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents btnFull As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnVolume As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MyTrackBar1 As EpisodeDownloader.myTrackBar
    Friend WithEvents UC_VideoPlayer1 As EpisodeDownloader.UC_VideoPlayer
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
End Class
