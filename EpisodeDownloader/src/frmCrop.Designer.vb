<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrop))
        Me.Panel_Crop = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UC_VideoPlayer1 = New EpisodeDownloader.UC_VideoPlayer
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblOrginalSize = New System.Windows.Forms.Label
        Me.lblOsize = New System.Windows.Forms.Label
        Me.btnReset = New EpisodeDownloader.UC_Button
        Me.nudTopMargin = New EpisodeDownloader.myUpDown
        Me.nudCropAreaHeight = New EpisodeDownloader.myUpDown
        Me.nudLeftMargin = New EpisodeDownloader.myUpDown
        Me.nudCropAreaWidth = New EpisodeDownloader.myUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel_Control_BG = New System.Windows.Forms.Panel
        Me.MyTrackBarTrimCrop1 = New EpisodeDownloader.myTrackBarTrimCrop
        Me.btnStop = New System.Windows.Forms.PictureBox
        Me.btnPlay = New System.Windows.Forms.PictureBox
        Me.lblTime = New System.Windows.Forms.Label
        Me.btnCancel = New EpisodeDownloader.UC_Button
        Me.btnOK = New EpisodeDownloader.UC_Button
        Me.MyFormTrimCrop1 = New EpisodeDownloader.myForm
        Me.Panel_Crop.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel_Control_BG.SuspendLayout()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Crop
        '
        Me.Panel_Crop.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(19, Byte), Integer))
        Me.Panel_Crop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Crop.Controls.Add(Me.Panel3)
        Me.Panel_Crop.Location = New System.Drawing.Point(199, 53)
        Me.Panel_Crop.Name = "Panel_Crop"
        Me.Panel_Crop.Size = New System.Drawing.Size(324, 244)
        Me.Panel_Crop.TabIndex = 125
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(322, 242)
        Me.Panel3.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Panel1.Controls.Add(Me.UC_VideoPlayer1)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(320, 240)
        Me.Panel1.TabIndex = 0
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
        Me.UC_VideoPlayer1.Size = New System.Drawing.Size(320, 240)
        Me.UC_VideoPlayer1.Sub_Delay = 0.0R
        Me.UC_VideoPlayer1.Sub_Pos = 100
        Me.UC_VideoPlayer1.Sub_Scale = 5.0R
        Me.UC_VideoPlayer1.TabIndex = 39
        Me.UC_VideoPlayer1.TimePosition = 0.0R
        Me.UC_VideoPlayer1.USE_3D_DRIVER = False
        Me.UC_VideoPlayer1.Video_Brightness = 0
        Me.UC_VideoPlayer1.Video_Contrast = 0
        Me.UC_VideoPlayer1.Video_Height = 0
        Me.UC_VideoPlayer1.Video_Saturation = 0
        Me.UC_VideoPlayer1.Video_Width = 0
        Me.UC_VideoPlayer1.Volume = 100.0R
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.lblOrginalSize)
        Me.Panel2.Controls.Add(Me.lblOsize)
        Me.Panel2.Controls.Add(Me.btnReset)
        Me.Panel2.Controls.Add(Me.nudTopMargin)
        Me.Panel2.Controls.Add(Me.nudCropAreaHeight)
        Me.Panel2.Controls.Add(Me.nudLeftMargin)
        Me.Panel2.Controls.Add(Me.nudCropAreaWidth)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(6, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(162, 316)
        Me.Panel2.TabIndex = 132
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.LightGray
        Me.Label2.Location = New System.Drawing.Point(73, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 14)
        Me.Label2.TabIndex = 157
        Me.Label2.Text = "x"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.ForeColor = System.Drawing.Color.LightGray
        Me.Label9.Location = New System.Drawing.Point(6, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 156
        Me.Label9.Text = "Top Margin:"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.ForeColor = System.Drawing.Color.LightGray
        Me.Label1.Location = New System.Drawing.Point(6, 241)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 155
        Me.Label1.Text = "Left Margin:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.LightGray
        Me.Label8.Location = New System.Drawing.Point(6, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 14)
        Me.Label8.TabIndex = 154
        Me.Label8.Text = "Position of Crop Area:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.LightGray
        Me.Label6.Location = New System.Drawing.Point(6, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 14)
        Me.Label6.TabIndex = 153
        Me.Label6.Text = "Crop Area Size:"
        '
        'lblOrginalSize
        '
        Me.lblOrginalSize.AutoSize = True
        Me.lblOrginalSize.ForeColor = System.Drawing.Color.LightGray
        Me.lblOrginalSize.Location = New System.Drawing.Point(106, 113)
        Me.lblOrginalSize.Name = "lblOrginalSize"
        Me.lblOrginalSize.Size = New System.Drawing.Size(49, 14)
        Me.lblOrginalSize.TabIndex = 152
        Me.lblOrginalSize.Text = "720x576"
        '
        'lblOsize
        '
        Me.lblOsize.AutoEllipsis = True
        Me.lblOsize.ForeColor = System.Drawing.Color.LightGray
        Me.lblOsize.Location = New System.Drawing.Point(6, 113)
        Me.lblOsize.Name = "lblOsize"
        Me.lblOsize.Size = New System.Drawing.Size(95, 13)
        Me.lblOsize.TabIndex = 151
        Me.lblOsize.Text = "Original Size:"
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.Black
        Me.btnReset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.IsEnabled = True
        Me.btnReset.Location = New System.Drawing.Point(28, 276)
        Me.btnReset.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(85, 24)
        Me.btnReset.TabIndex = 150
        Me.btnReset.Title = "Reset"
        '
        'nudTopMargin
        '
        Me.nudTopMargin.BackgroundImage = CType(resources.GetObject("nudTopMargin.BackgroundImage"), System.Drawing.Image)
        Me.nudTopMargin.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.nudTopMargin.Location = New System.Drawing.Point(93, 213)
        Me.nudTopMargin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudTopMargin.Max = 320
        Me.nudTopMargin.MaxLength = 3
        Me.nudTopMargin.Min = 0
        Me.nudTopMargin.Name = "nudTopMargin"
        Me.nudTopMargin.Size = New System.Drawing.Size(66, 23)
        Me.nudTopMargin.TabIndex = 106
        Me.nudTopMargin.Value = 0
        '
        'nudCropAreaHeight
        '
        Me.nudCropAreaHeight.BackgroundImage = CType(resources.GetObject("nudCropAreaHeight.BackgroundImage"), System.Drawing.Image)
        Me.nudCropAreaHeight.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.nudCropAreaHeight.Location = New System.Drawing.Point(90, 159)
        Me.nudCropAreaHeight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudCropAreaHeight.Max = 320
        Me.nudCropAreaHeight.MaxLength = 3
        Me.nudCropAreaHeight.Min = 0
        Me.nudCropAreaHeight.Name = "nudCropAreaHeight"
        Me.nudCropAreaHeight.Size = New System.Drawing.Size(66, 23)
        Me.nudCropAreaHeight.TabIndex = 105
        Me.nudCropAreaHeight.Value = 0
        '
        'nudLeftMargin
        '
        Me.nudLeftMargin.BackgroundImage = CType(resources.GetObject("nudLeftMargin.BackgroundImage"), System.Drawing.Image)
        Me.nudLeftMargin.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.nudLeftMargin.Location = New System.Drawing.Point(93, 239)
        Me.nudLeftMargin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudLeftMargin.Max = 320
        Me.nudLeftMargin.MaxLength = 3
        Me.nudLeftMargin.Min = 0
        Me.nudLeftMargin.Name = "nudLeftMargin"
        Me.nudLeftMargin.Size = New System.Drawing.Size(66, 23)
        Me.nudLeftMargin.TabIndex = 104
        Me.nudLeftMargin.Value = 0
        '
        'nudCropAreaWidth
        '
        Me.nudCropAreaWidth.BackgroundImage = CType(resources.GetObject("nudCropAreaWidth.BackgroundImage"), System.Drawing.Image)
        Me.nudCropAreaWidth.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.nudCropAreaWidth.Location = New System.Drawing.Point(5, 159)
        Me.nudCropAreaWidth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudCropAreaWidth.Max = 320
        Me.nudCropAreaWidth.MaxLength = 3
        Me.nudCropAreaWidth.Min = 0
        Me.nudCropAreaWidth.Name = "nudCropAreaWidth"
        Me.nudCropAreaWidth.Size = New System.Drawing.Size(66, 23)
        Me.nudCropAreaWidth.TabIndex = 103
        Me.nudCropAreaWidth.Value = 0
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(5, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 83)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "Note: Crop by draging lines around the movie video or setting crop values on the " & _
            "right"
        '
        'Panel_Control_BG
        '
        Me.Panel_Control_BG.BackgroundImage = My.Resources.Resources.trimplaybg
        Me.Panel_Control_BG.Controls.Add(Me.MyTrackBarTrimCrop1)
        Me.Panel_Control_BG.Controls.Add(Me.btnStop)
        Me.Panel_Control_BG.Controls.Add(Me.btnPlay)
        Me.Panel_Control_BG.Controls.Add(Me.lblTime)
        Me.Panel_Control_BG.Location = New System.Drawing.Point(199, 296)
        Me.Panel_Control_BG.Name = "Panel_Control_BG"
        Me.Panel_Control_BG.Size = New System.Drawing.Size(324, 22)
        Me.Panel_Control_BG.TabIndex = 133
        '
        'MyTrackBarTrimCrop1
        '
        Me.MyTrackBarTrimCrop1.BackgroundImage = CType(resources.GetObject("MyTrackBarTrimCrop1.BackgroundImage"), System.Drawing.Image)
        Me.MyTrackBarTrimCrop1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MyTrackBarTrimCrop1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.MyTrackBarTrimCrop1.Location = New System.Drawing.Point(53, 7)
        Me.MyTrackBarTrimCrop1.Max = 100
        Me.MyTrackBarTrimCrop1.Min = 0
        Me.MyTrackBarTrimCrop1.Name = "MyTrackBarTrimCrop1"
        Me.MyTrackBarTrimCrop1.Size = New System.Drawing.Size(163, 8)
        Me.MyTrackBarTrimCrop1.TabIndex = 122
        Me.MyTrackBarTrimCrop1.Value = 0
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.Image = My.Resources.Resources.stopplay1
        Me.btnStop.Location = New System.Drawing.Point(25, 1)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(22, 20)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStop.TabIndex = 121
        Me.btnStop.TabStop = False
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.Transparent
        Me.btnPlay.Image = My.Resources.Resources.play_1
        Me.btnPlay.Location = New System.Drawing.Point(2, 1)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(21, 20)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 120
        Me.btnPlay.TabStop = False
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblTime.Location = New System.Drawing.Point(227, 4)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(94, 14)
        Me.lblTime.TabIndex = 115
        Me.lblTime.Text = "00:00:00/00:00:00"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Black
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.IsEnabled = True
        Me.btnCancel.Location = New System.Drawing.Point(440, 348)
        Me.btnCancel.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 24)
        Me.btnCancel.TabIndex = 150
        Me.btnCancel.Title = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Black
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.IsEnabled = True
        Me.btnOK.Location = New System.Drawing.Point(349, 348)
        Me.btnOK.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(85, 24)
        Me.btnOK.TabIndex = 149
        Me.btnOK.Title = "OK"
        '
        'MyFormTrimCrop1
        '
        Me.MyFormTrimCrop1.BackColor = System.Drawing.Color.Black
        Me.MyFormTrimCrop1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyFormTrimCrop1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.MyFormTrimCrop1.Location = New System.Drawing.Point(0, 0)
        Me.MyFormTrimCrop1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyFormTrimCrop1.MoveForm = Me
        Me.MyFormTrimCrop1.Name = "MyFormTrimCrop1"
        Me.MyFormTrimCrop1.Size = New System.Drawing.Size(546, 383)
        Me.MyFormTrimCrop1.TabIndex = 134
        Me.MyFormTrimCrop1.Title = "Crop Video"
        '
        'frmCrop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 383)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel_Control_BG)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel_Crop)
        Me.Controls.Add(Me.MyFormTrimCrop1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCrop"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmTrim"
        Me.Panel_Crop.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel_Control_BG.ResumeLayout(False)
        Me.Panel_Control_BG.PerformLayout()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Crop As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel_Control_BG As System.Windows.Forms.Panel
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MyFormTrimCrop1 As EpisodeDownloader.myForm
    Friend WithEvents MyTrackBarTrimCrop1 As EpisodeDownloader.myTrackBarTrimCrop
    Friend WithEvents nudCropAreaWidth As EpisodeDownloader.myUpDown
    Friend WithEvents nudLeftMargin As EpisodeDownloader.myUpDown
    Friend WithEvents nudTopMargin As EpisodeDownloader.myUpDown
    Friend WithEvents nudCropAreaHeight As EpisodeDownloader.myUpDown
    Friend WithEvents btnCancel As EpisodeDownloader.UC_Button
    Friend WithEvents btnOK As EpisodeDownloader.UC_Button
    Friend WithEvents btnReset As EpisodeDownloader.UC_Button
    Friend WithEvents UC_VideoPlayer1 As EpisodeDownloader.UC_VideoPlayer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblOrginalSize As System.Windows.Forms.Label
    Friend WithEvents lblOsize As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
