<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrim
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrim))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEndTime = New System.Windows.Forms.MaskedTextBox()
        Me.txtStartTime = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel_Trim = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel_Control_BG = New System.Windows.Forms.Panel()
        Me.btnStop = New System.Windows.Forms.PictureBox()
        Me.btnPlay = New System.Windows.Forms.PictureBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.btnCancel = New UC_Button()
        Me.btnOK = New UC_Button()
        Me.MyTrimTrackbarLeft1 = New myTrimTrackbarLeft()
        Me.MyTrimTrackbarRight1 = New myTrimTrackbarRight()
        Me.btnReset = New UC_Button()
        Me.MyTrackBarTrimCrop1 = New myTrackBarTrimCrop()
        Me.MyFormTrimCrop1 = New myForm()
        Me.UC_VideoPlayer1 = New UC_VideoPlayer()
        Me.Panel_Trim.SuspendLayout
        Me.Panel3.SuspendLayout
        Me.Panel4.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.Panel5.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.Panel_Control_BG.SuspendLayout
        CType(Me.btnStop,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.btnPlay,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120,Byte),Integer), CType(CType(120,Byte),Integer), CType(CType(120,Byte),Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 79)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Note: Set start time and end time in the set time box or directly drag the time b"& _ 
    "ar"
        '
        'txtEndTime
        '
        Me.txtEndTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(28,Byte),Integer), CType(CType(28,Byte),Integer), CType(CType(28,Byte),Integer))
        Me.txtEndTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEndTime.Font = New System.Drawing.Font("Arial", 9!)
        Me.txtEndTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158,Byte),Integer), CType(CType(158,Byte),Integer), CType(CType(158,Byte),Integer))
        Me.txtEndTime.Location = New System.Drawing.Point(3, 5)
        Me.txtEndTime.Mask = "00:00:00"
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Size = New System.Drawing.Size(71, 14)
        Me.txtEndTime.TabIndex = 14
        Me.txtEndTime.Text = "000000"
        Me.txtEndTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStartTime
        '
        Me.txtStartTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(28,Byte),Integer), CType(CType(28,Byte),Integer), CType(CType(28,Byte),Integer))
        Me.txtStartTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStartTime.Font = New System.Drawing.Font("Arial", 9!)
        Me.txtStartTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158,Byte),Integer), CType(CType(158,Byte),Integer), CType(CType(158,Byte),Integer))
        Me.txtStartTime.Location = New System.Drawing.Point(4, 5)
        Me.txtStartTime.Mask = "00:00:00"
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.Size = New System.Drawing.Size(67, 14)
        Me.txtStartTime.TabIndex = 13
        Me.txtStartTime.Text = "000000"
        Me.txtStartTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120,Byte),Integer), CType(CType(120,Byte),Integer), CType(CType(120,Byte),Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 199)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "End Time:"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(127, 197)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Set Stat Time:"
        '
        'Panel_Trim
        '
        Me.Panel_Trim.BackColor = System.Drawing.Color.FromArgb(CType(CType(24,Byte),Integer), CType(CType(24,Byte),Integer), CType(CType(24,Byte),Integer))
        Me.Panel_Trim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel_Trim.Controls.Add(Me.UC_VideoPlayer1)
        Me.Panel_Trim.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Trim.Name = "Panel_Trim"
        Me.Panel_Trim.Size = New System.Drawing.Size(320, 240)
        Me.Panel_Trim.TabIndex = 116
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(19,Byte),Integer), CType(CType(19,Byte),Integer), CType(CType(19,Byte),Integer))
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(199, 53)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(324, 244)
        Me.Panel3.TabIndex = 124
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(47,Byte),Integer), CType(CType(47,Byte),Integer), CType(CType(47,Byte),Integer))
        Me.Panel4.Controls.Add(Me.Panel_Trim)
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(322, 242)
        Me.Panel4.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39,Byte),Integer), CType(CType(39,Byte),Integer), CType(CType(39,Byte),Integer))
        Me.Panel1.Controls.Add(Me.MyTrimTrackbarLeft1)
        Me.Panel1.Controls.Add(Me.MyTrimTrackbarRight1)
        Me.Panel1.Controls.Add(Me.btnReset)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(7, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(161, 319)
        Me.Panel1.TabIndex = 126
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.trimtimebg
        Me.Panel5.Controls.Add(Me.txtEndTime)
        Me.Panel5.Location = New System.Drawing.Point(70, 196)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(75, 23)
        Me.Panel5.TabIndex = 104
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120,Byte),Integer), CType(CType(120,Byte),Integer), CType(CType(120,Byte),Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 14)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "Start Time:"
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.trimtimebg
        Me.Panel2.Controls.Add(Me.txtStartTime)
        Me.Panel2.Location = New System.Drawing.Point(70, 131)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(75, 23)
        Me.Panel2.TabIndex = 102
        '
        'Panel_Control_BG
        '
        Me.Panel_Control_BG.BackgroundImage = My.Resources.trimplaybg
        Me.Panel_Control_BG.Controls.Add(Me.MyTrackBarTrimCrop1)
        Me.Panel_Control_BG.Controls.Add(Me.btnStop)
        Me.Panel_Control_BG.Controls.Add(Me.btnPlay)
        Me.Panel_Control_BG.Controls.Add(Me.lblTime)
        Me.Panel_Control_BG.Location = New System.Drawing.Point(199, 296)
        Me.Panel_Control_BG.Name = "Panel_Control_BG"
        Me.Panel_Control_BG.Size = New System.Drawing.Size(324, 22)
        Me.Panel_Control_BG.TabIndex = 123
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.Image = My.Resources.stopplay1
        Me.btnStop.Location = New System.Drawing.Point(24, 1)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(22, 20)
        Me.btnStop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStop.TabIndex = 121
        Me.btnStop.TabStop = false
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.Transparent
        Me.btnPlay.Image = My.Resources.play_1
        Me.btnPlay.Location = New System.Drawing.Point(2, 1)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(21, 20)
        Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPlay.TabIndex = 120
        Me.btnPlay.TabStop = false
        '
        'lblTime
        '
        Me.lblTime.AutoSize = true
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(110,Byte),Integer), CType(CType(110,Byte),Integer), CType(CType(110,Byte),Integer))
        Me.lblTime.Location = New System.Drawing.Point(227, 4)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(94, 14)
        Me.lblTime.TabIndex = 115
        Me.lblTime.Text = "00:00:00/00:00:00"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Black
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnCancel.Location = New System.Drawing.Point(443, 347)
        Me.btnCancel.myFont = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 24)
        Me.btnCancel.TabIndex = 153
        Me.btnCancel.Title = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Black
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnOK.Location = New System.Drawing.Point(352, 347)
        Me.btnOK.myFont = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(85, 24)
        Me.btnOK.TabIndex = 151
        Me.btnOK.Title = "OK"
        '
        'MyTrimTrackbarLeft1
        '
        Me.MyTrimTrackbarLeft1.BackColor = System.Drawing.Color.Transparent
        Me.MyTrimTrackbarLeft1.Font = New System.Drawing.Font("Arial", 8!)
        Me.MyTrimTrackbarLeft1.Location = New System.Drawing.Point(10, 159)
        Me.MyTrimTrackbarLeft1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyTrimTrackbarLeft1.Max = 100
        Me.MyTrimTrackbarLeft1.Min = 0
        Me.MyTrimTrackbarLeft1.Name = "MyTrimTrackbarLeft1"
        Me.MyTrimTrackbarLeft1.Size = New System.Drawing.Size(130, 9)
        Me.MyTrimTrackbarLeft1.TabIndex = 106
        Me.MyTrimTrackbarLeft1.Value = 0
        '
        'MyTrimTrackbarRight1
        '
        Me.MyTrimTrackbarRight1.BackColor = System.Drawing.Color.Transparent
        Me.MyTrimTrackbarRight1.Font = New System.Drawing.Font("Arial", 8!)
        Me.MyTrimTrackbarRight1.Location = New System.Drawing.Point(11, 227)
        Me.MyTrimTrackbarRight1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyTrimTrackbarRight1.Max = 100
        Me.MyTrimTrackbarRight1.Min = 0
        Me.MyTrimTrackbarRight1.Name = "MyTrimTrackbarRight1"
        Me.MyTrimTrackbarRight1.Size = New System.Drawing.Size(130, 9)
        Me.MyTrimTrackbarRight1.TabIndex = 105
        Me.MyTrimTrackbarRight1.Value = 0
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.Black
        Me.btnReset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnReset.Location = New System.Drawing.Point(28, 269)
        Me.btnReset.myFont = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(85, 24)
        Me.btnReset.TabIndex = 152
        Me.btnReset.Title = "Reset"
        '
        'MyTrackBarTrimCrop1
        '
        Me.MyTrackBarTrimCrop1.BackgroundImage = CType(resources.GetObject("MyTrackBarTrimCrop1.BackgroundImage"),System.Drawing.Image)
        Me.MyTrackBarTrimCrop1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MyTrackBarTrimCrop1.Font = New System.Drawing.Font("Arial", 8!)
        Me.MyTrackBarTrimCrop1.Location = New System.Drawing.Point(52, 7)
        Me.MyTrackBarTrimCrop1.Max = 100
        Me.MyTrackBarTrimCrop1.Min = 0
        Me.MyTrackBarTrimCrop1.Name = "MyTrackBarTrimCrop1"
        Me.MyTrackBarTrimCrop1.Size = New System.Drawing.Size(163, 8)
        Me.MyTrackBarTrimCrop1.TabIndex = 122
        Me.MyTrackBarTrimCrop1.Value = 0
        '
        'MyFormTrimCrop1
        '
        Me.MyFormTrimCrop1.BackColor = System.Drawing.Color.Black
        Me.MyFormTrimCrop1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyFormTrimCrop1.Font = New System.Drawing.Font("Arial", 8!)
        Me.MyFormTrimCrop1.Location = New System.Drawing.Point(0, 0)
        Me.MyFormTrimCrop1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyFormTrimCrop1.MoveForm = Me
        Me.MyFormTrimCrop1.Name = "MyFormTrimCrop1"
        Me.MyFormTrimCrop1.Size = New System.Drawing.Size(546, 383)
        Me.MyFormTrimCrop1.TabIndex = 125
        Me.MyFormTrimCrop1.Title = "Trim Video"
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
        Me.UC_VideoPlayer1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.UC_VideoPlayer1.Length = CType(0,Long)
        Me.UC_VideoPlayer1.Location = New System.Drawing.Point(0, 0)
        Me.UC_VideoPlayer1.Margin_Left = 0
        Me.UC_VideoPlayer1.Margin_Top = 0
        Me.UC_VideoPlayer1.MeidaType = EpisodeDownloader.MediaType.video_audio
        Me.UC_VideoPlayer1.Mute = false
        Me.UC_VideoPlayer1.Name = "UC_VideoPlayer1"
        Me.UC_VideoPlayer1.Show_Player_Background = false
        Me.UC_VideoPlayer1.ShowCrop = false
        Me.UC_VideoPlayer1.Size = New System.Drawing.Size(320, 240)
        Me.UC_VideoPlayer1.Sub_Delay = 0R
        Me.UC_VideoPlayer1.Sub_Pos = 100
        Me.UC_VideoPlayer1.Sub_Scale = 5R
        Me.UC_VideoPlayer1.TabIndex = 0
        Me.UC_VideoPlayer1.TimePosition = 0R
        Me.UC_VideoPlayer1.USE_3D_DRIVER = false
        Me.UC_VideoPlayer1.Video_Brightness = 0
        Me.UC_VideoPlayer1.Video_Contrast = 0
        Me.UC_VideoPlayer1.Video_Height = 0
        Me.UC_VideoPlayer1.Video_Saturation = 0
        Me.UC_VideoPlayer1.Video_Width = 0
        Me.UC_VideoPlayer1.Volume = 100R
        '
        'frmTrim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 383)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel_Control_BG)
        Me.Controls.Add(Me.MyFormTrimCrop1)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = true
        Me.Font = New System.Drawing.Font("Arial", 8!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmTrim"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmTrim"
        Me.Panel_Trim.ResumeLayout(false)
        Me.Panel3.ResumeLayout(false)
        Me.Panel4.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel5.ResumeLayout(false)
        Me.Panel5.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.Panel_Control_BG.ResumeLayout(false)
        Me.Panel_Control_BG.PerformLayout
        CType(Me.btnStop,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.btnPlay,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents btnStop As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtStartTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Trim As System.Windows.Forms.Panel
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Panel_Control_BG As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MyFormTrimCrop1 As myForm
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MyTrackBarTrimCrop1 As myTrackBarTrimCrop
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents MyTrimTrackbarLeft1 As EpisodeDownloader.myTrimTrackbarLeft
    Friend WithEvents MyTrimTrackbarRight1 As EpisodeDownloader.myTrimTrackbarRight
    Friend WithEvents btnReset As EpisodeDownloader.UC_Button
    Friend WithEvents btnCancel As EpisodeDownloader.UC_Button
    Friend WithEvents btnOK As EpisodeDownloader.UC_Button
    Friend WithEvents UC_VideoPlayer1 As UC_VideoPlayer
End Class
