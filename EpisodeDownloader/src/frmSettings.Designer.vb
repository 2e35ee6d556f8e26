<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblFrameRate = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblResolution = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblProfile = New System.Windows.Forms.Label
        Me.txtProfile = New System.Windows.Forms.TextBox
        Me.Panel_Video = New System.Windows.Forms.Panel
        Me.Panel_Audio = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.btnNo = New ctl_button
        Me.btnYes = New ctl_button
        Me.CheckBox_Noaudio = New ctl_checkbox
        Me.cbb_A_BitRate = New ctl_combox
        Me.cbb_A_Channel = New ctl_combox
        Me.cbb_A_Encoder = New ctl_combox
        Me.cbb_A_SampleRate = New ctl_combox
        Me.CheckBox_Novideo = New ctl_checkbox
        Me.cbb_V_Aspect = New ctl_combox
        Me.cbb_V_Encoder = New ctl_combox
        Me.cbb_V_BitRate = New ctl_combox
        Me.cbb_V_FrameRate = New ctl_combox
        Me.cbb_V_Resolution = New ctl_combox
        Me.Num_V_Height = New ctl_numeric_up_down
        Me.Num_V_Width = New ctl_numeric_up_down
        Me.MyForm1 = New myForm
        Me.Panel_Video.SuspendLayout()
        Me.Panel_Audio.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.Location = New System.Drawing.Point(233, 74)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 14)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Aspect:"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.Location = New System.Drawing.Point(233, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 14)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Height:"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.Location = New System.Drawing.Point(233, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 14)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Width:"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.Location = New System.Drawing.Point(8, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 14)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Bit Rate(kbps):"
        '
        'lblFrameRate
        '
        Me.lblFrameRate.AutoEllipsis = True
        Me.lblFrameRate.Location = New System.Drawing.Point(8, 47)
        Me.lblFrameRate.Name = "lblFrameRate"
        Me.lblFrameRate.Size = New System.Drawing.Size(118, 14)
        Me.lblFrameRate.TabIndex = 36
        Me.lblFrameRate.Text = "Frame Rate(fps):"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(8, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 14)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Encoder:"
        '
        'lblResolution
        '
        Me.lblResolution.AutoEllipsis = True
        Me.lblResolution.Location = New System.Drawing.Point(8, 20)
        Me.lblResolution.Name = "lblResolution"
        Me.lblResolution.Size = New System.Drawing.Size(118, 14)
        Me.lblResolution.TabIndex = 33
        Me.lblResolution.Text = "Resolution:"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(233, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 14)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Bit Rate(kbps):"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(233, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 14)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Channel:"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 14)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Encoder:"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(8, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 14)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Sample Rate(Hz):"
        '
        'lblProfile
        '
        Me.lblProfile.AutoSize = True
        Me.lblProfile.BackColor = System.Drawing.Color.Transparent
        Me.lblProfile.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblProfile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.lblProfile.Location = New System.Drawing.Point(13, 56)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(46, 13)
        Me.lblProfile.TabIndex = 48
        Me.lblProfile.Text = "Profile:"
        '
        'txtProfile
        '
        Me.txtProfile.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtProfile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtProfile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtProfile.Location = New System.Drawing.Point(69, 59)
        Me.txtProfile.Name = "txtProfile"
        Me.txtProfile.Size = New System.Drawing.Size(280, 13)
        Me.txtProfile.TabIndex = 51
        Me.txtProfile.Text = "AVI-Audio-Video Interleaved(Xvid)(*.avi)"
        '
        'Panel_Video
        '
        Me.Panel_Video.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Video.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Panel_Video.Controls.Add(Me.cbb_V_Aspect)
        Me.Panel_Video.Controls.Add(Me.cbb_V_Encoder)
        Me.Panel_Video.Controls.Add(Me.cbb_V_BitRate)
        Me.Panel_Video.Controls.Add(Me.cbb_V_FrameRate)
        Me.Panel_Video.Controls.Add(Me.cbb_V_Resolution)
        Me.Panel_Video.Controls.Add(Me.Num_V_Height)
        Me.Panel_Video.Controls.Add(Me.Num_V_Width)
        Me.Panel_Video.Controls.Add(Me.lblResolution)
        Me.Panel_Video.Controls.Add(Me.Label12)
        Me.Panel_Video.Controls.Add(Me.Label3)
        Me.Panel_Video.Controls.Add(Me.lblFrameRate)
        Me.Panel_Video.Controls.Add(Me.Label5)
        Me.Panel_Video.Controls.Add(Me.Label11)
        Me.Panel_Video.Controls.Add(Me.Label10)
        Me.Panel_Video.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Panel_Video.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Video.Name = "Panel_Video"
        Me.Panel_Video.Size = New System.Drawing.Size(426, 129)
        Me.Panel_Video.TabIndex = 140
        '
        'Panel_Audio
        '
        Me.Panel_Audio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Audio.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Panel_Audio.Controls.Add(Me.cbb_A_BitRate)
        Me.Panel_Audio.Controls.Add(Me.cbb_A_Channel)
        Me.Panel_Audio.Controls.Add(Me.cbb_A_Encoder)
        Me.Panel_Audio.Controls.Add(Me.cbb_A_SampleRate)
        Me.Panel_Audio.Controls.Add(Me.Label6)
        Me.Panel_Audio.Controls.Add(Me.Label9)
        Me.Panel_Audio.Controls.Add(Me.Label8)
        Me.Panel_Audio.Controls.Add(Me.Label7)
        Me.Panel_Audio.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Audio.Name = "Panel_Audio"
        Me.Panel_Audio.Size = New System.Drawing.Size(425, 91)
        Me.Panel_Audio.TabIndex = 141
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Panel_Video)
        Me.Panel3.Location = New System.Drawing.Point(12, 93)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(428, 131)
        Me.Panel3.TabIndex = 145
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Panel_Audio)
        Me.Panel4.Location = New System.Drawing.Point(12, 236)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(427, 93)
        Me.Panel4.TabIndex = 146
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(61, 53)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(294, 24)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox12.TabIndex = 144
        Me.PictureBox12.TabStop = False
        '
        'btnNo
        '
        Me.btnNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNo.BackColor = System.Drawing.Color.Black
        Me.btnNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.Location = New System.Drawing.Point(353, 351)
        Me.btnNo.TextFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(85, 24)
        Me.btnNo.TabIndex = 148
        Me.btnNo.Title = "Cancel"
        '
        'btnYes
        '
        Me.btnYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnYes.BackColor = System.Drawing.Color.Black
        Me.btnYes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.Location = New System.Drawing.Point(262, 351)
        Me.btnYes.TextFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(85, 24)
        Me.btnYes.TabIndex = 147
        Me.btnYes.Title = "OK"
        '
        'CheckBox_Noaudio
        '
        Me.CheckBox_Noaudio.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.CheckBox_Noaudio.Checked = False
        Me.CheckBox_Noaudio.Location = New System.Drawing.Point(19, 230)
        Me.CheckBox_Noaudio.Name = "CheckBox_Noaudio"
        Me.CheckBox_Noaudio.Size = New System.Drawing.Size(137, 15)
        Me.CheckBox_Noaudio.TabIndex = 143
        Me.CheckBox_Noaudio.Text = "Disable Audio"
        '
        'cbb_A_BitRate
        '
        Me.cbb_A_BitRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbb_A_BitRate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbb_A_BitRate.Location = New System.Drawing.Point(315, 48)
        Me.cbb_A_BitRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbb_A_BitRate.Name = "cbb_A_BitRate"
        Me.cbb_A_BitRate.Size = New System.Drawing.Size(93, 24)
        Me.cbb_A_BitRate.TabIndex = 43
        '
        'cbb_A_Channel
        '
        Me.cbb_A_Channel.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbb_A_Channel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbb_A_Channel.Location = New System.Drawing.Point(315, 22)
        Me.cbb_A_Channel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbb_A_Channel.Name = "cbb_A_Channel"
        Me.cbb_A_Channel.Size = New System.Drawing.Size(93, 24)
        Me.cbb_A_Channel.TabIndex = 42
        '
        'cbb_A_Encoder
        '
        Me.cbb_A_Encoder.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbb_A_Encoder.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbb_A_Encoder.Location = New System.Drawing.Point(132, 50)
        Me.cbb_A_Encoder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbb_A_Encoder.Name = "cbb_A_Encoder"
        Me.cbb_A_Encoder.Size = New System.Drawing.Size(93, 24)
        Me.cbb_A_Encoder.TabIndex = 41
        '
        'cbb_A_SampleRate
        '
        Me.cbb_A_SampleRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbb_A_SampleRate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbb_A_SampleRate.Location = New System.Drawing.Point(132, 22)
        Me.cbb_A_SampleRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbb_A_SampleRate.Name = "cbb_A_SampleRate"
        Me.cbb_A_SampleRate.Size = New System.Drawing.Size(93, 24)
        Me.cbb_A_SampleRate.TabIndex = 40
        '
        'CheckBox_Novideo
        '
        Me.CheckBox_Novideo.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.CheckBox_Novideo.Checked = False
        Me.CheckBox_Novideo.Location = New System.Drawing.Point(19, 86)
        Me.CheckBox_Novideo.Name = "CheckBox_Novideo"
        Me.CheckBox_Novideo.Size = New System.Drawing.Size(137, 15)
        Me.CheckBox_Novideo.TabIndex = 142
        Me.CheckBox_Novideo.Text = "Disable Video"
        '
        'cbb_V_Aspect
        '
        Me.cbb_V_Aspect.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbb_V_Aspect.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbb_V_Aspect.Location = New System.Drawing.Point(315, 70)
        Me.cbb_V_Aspect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbb_V_Aspect.Name = "cbb_V_Aspect"
        Me.cbb_V_Aspect.Size = New System.Drawing.Size(93, 24)
        Me.cbb_V_Aspect.TabIndex = 49
        '
        'cbb_V_Encoder
        '
        Me.cbb_V_Encoder.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbb_V_Encoder.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbb_V_Encoder.Location = New System.Drawing.Point(132, 98)
        Me.cbb_V_Encoder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbb_V_Encoder.Name = "cbb_V_Encoder"
        Me.cbb_V_Encoder.Size = New System.Drawing.Size(93, 24)
        Me.cbb_V_Encoder.TabIndex = 48
        '
        'cbb_V_BitRate
        '
        Me.cbb_V_BitRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbb_V_BitRate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbb_V_BitRate.Location = New System.Drawing.Point(132, 70)
        Me.cbb_V_BitRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbb_V_BitRate.Name = "cbb_V_BitRate"
        Me.cbb_V_BitRate.Size = New System.Drawing.Size(93, 24)
        Me.cbb_V_BitRate.TabIndex = 47
        '
        'cbb_V_FrameRate
        '
        Me.cbb_V_FrameRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbb_V_FrameRate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbb_V_FrameRate.Location = New System.Drawing.Point(132, 44)
        Me.cbb_V_FrameRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbb_V_FrameRate.Name = "cbb_V_FrameRate"
        Me.cbb_V_FrameRate.Size = New System.Drawing.Size(93, 24)
        Me.cbb_V_FrameRate.TabIndex = 46
        '
        'cbb_V_Resolution
        '
        Me.cbb_V_Resolution.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbb_V_Resolution.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbb_V_Resolution.Location = New System.Drawing.Point(132, 17)
        Me.cbb_V_Resolution.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbb_V_Resolution.Name = "cbb_V_Resolution"
        Me.cbb_V_Resolution.Size = New System.Drawing.Size(93, 24)
        Me.cbb_V_Resolution.TabIndex = 45
        '
        'Num_V_Height
        '
        Me.Num_V_Height.BackgroundImage = CType(resources.GetObject("Num_V_Height.BackgroundImage"), System.Drawing.Image)
        Me.Num_V_Height.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Num_V_Height.Location = New System.Drawing.Point(315, 44)
        Me.Num_V_Height.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Num_V_Height.Max = 1024
        Me.Num_V_Height.Min = 0
        Me.Num_V_Height.Name = "Num_V_Height"
        Me.Num_V_Height.Size = New System.Drawing.Size(66, 23)
        Me.Num_V_Height.TabIndex = 44
        Me.Num_V_Height.Value = 0
        '
        'Num_V_Width
        '
        Me.Num_V_Width.BackgroundImage = CType(resources.GetObject("Num_V_Width.BackgroundImage"), System.Drawing.Image)
        Me.Num_V_Width.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Num_V_Width.Location = New System.Drawing.Point(315, 17)
        Me.Num_V_Width.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Num_V_Width.Max = 1440
        Me.Num_V_Width.Min = 0
        Me.Num_V_Width.Name = "Num_V_Width"
        Me.Num_V_Width.Size = New System.Drawing.Size(66, 23)
        Me.Num_V_Width.TabIndex = 43
        Me.Num_V_Width.Value = 0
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
        Me.MyForm1.Size = New System.Drawing.Size(450, 386)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Advanced Setting"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(450, 386)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.txtProfile)
        Me.Controls.Add(Me.CheckBox_Noaudio)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.CheckBox_Novideo)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.lblProfile)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmSettings"
        Me.Panel_Video.ResumeLayout(False)
        Me.Panel_Audio.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyForm1 As myForm
    Friend WithEvents txtProfile As System.Windows.Forms.TextBox
    Friend WithEvents lblProfile As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblFrameRate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblResolution As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel_Video As System.Windows.Forms.Panel
    Friend WithEvents Panel_Audio As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_Noaudio As EpisodeDownloader.ctl_checkbox
    Friend WithEvents CheckBox_Novideo As EpisodeDownloader.ctl_checkbox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Num_V_Height As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents Num_V_Width As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents cbb_A_Encoder As EpisodeDownloader.ctl_combox
    Friend WithEvents cbb_A_SampleRate As EpisodeDownloader.ctl_combox
    Friend WithEvents cbb_A_Channel As EpisodeDownloader.ctl_combox
    Friend WithEvents cbb_A_BitRate As EpisodeDownloader.ctl_combox
    Friend WithEvents cbb_V_Aspect As EpisodeDownloader.ctl_combox
    Friend WithEvents cbb_V_Encoder As EpisodeDownloader.ctl_combox
    Friend WithEvents cbb_V_BitRate As EpisodeDownloader.ctl_combox
    Friend WithEvents cbb_V_FrameRate As EpisodeDownloader.ctl_combox
    Friend WithEvents cbb_V_Resolution As EpisodeDownloader.ctl_combox
    Friend WithEvents btnNo As EpisodeDownloader.ctl_button
    Friend WithEvents btnYes As EpisodeDownloader.ctl_button
End Class
