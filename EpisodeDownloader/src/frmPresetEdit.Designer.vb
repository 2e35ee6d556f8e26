<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPresetEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPresetEdit))
        Me.lblName = New System.Windows.Forms.Label()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.lblVideoBitrate = New System.Windows.Forms.Label()
        Me.lblFrameRate = New System.Windows.Forms.Label()
        Me.lblVideoCodec = New System.Windows.Forms.Label()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.lblVframesize = New System.Windows.Forms.Label()
        Me.lblChannels = New System.Windows.Forms.Label()
        Me.lblAudioBitrate = New System.Windows.Forms.Label()
        Me.lblSampleRate = New System.Windows.Forms.Label()
        Me.lblAudioCodec = New System.Windows.Forms.Label()
        Me.MyForm1 = New Global.EpisodeDownloader.myForm()
        Me.GroupBoxVideo = New System.Windows.Forms.Panel()
        Me.nudVideoWidth = New Global.EpisodeDownloader.ctl_numeric_up_down()
        Me.nudVideoHeigth = New Global.EpisodeDownloader.ctl_numeric_up_down()
        Me.nudVideoBitRate = New Global.EpisodeDownloader.ctl_numeric_up_down()
        Me.cbbVideoBitRate = New Global.EpisodeDownloader.ctl_combox()
        Me.cbbVideoFrameRate = New Global.EpisodeDownloader.ctl_combox()
        Me.cbbVideoCodec = New Global.EpisodeDownloader.ctl_combox()
        Me.cbbVideoFrameSize = New Global.EpisodeDownloader.ctl_combox()
        Me.lblVideo = New System.Windows.Forms.Label()
        Me.Ctl_panel3 = New Global.EpisodeDownloader.ctl_panel()
        Me.GroupBoxAudio = New System.Windows.Forms.Panel()
        Me.cbbAudioBitrate = New Global.EpisodeDownloader.ctl_combox()
        Me.cbbAudioSampleRate = New Global.EpisodeDownloader.ctl_combox()
        Me.cbbAudioChannels = New Global.EpisodeDownloader.ctl_combox()
        Me.cbbAudioCodec = New Global.EpisodeDownloader.ctl_combox()
        Me.lblAudio = New System.Windows.Forms.Label()
        Me.Ctl_panel1 = New Global.EpisodeDownloader.ctl_panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Ctl_panel2 = New Global.EpisodeDownloader.ctl_panel()
        Me.btnCancel = New Global.EpisodeDownloader.ctl_button()
        Me.btnOK = New Global.EpisodeDownloader.ctl_button()
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxVideo.SuspendLayout()
        Me.GroupBoxAudio.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblName.Location = New System.Drawing.Point(59, 35)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(93, 23)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "HD 1080p"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picImage
        '
        Me.picImage.Image = CType(resources.GetObject("picImage.Image"), System.Drawing.Image)
        Me.picImage.Location = New System.Drawing.Point(18, 30)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(32, 32)
        Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImage.TabIndex = 2
        Me.picImage.TabStop = False
        '
        'lblVideoBitrate
        '
        Me.lblVideoBitrate.AutoEllipsis = True
        Me.lblVideoBitrate.ForeColor = System.Drawing.Color.Gray
        Me.lblVideoBitrate.Location = New System.Drawing.Point(248, 80)
        Me.lblVideoBitrate.Name = "lblVideoBitrate"
        Me.lblVideoBitrate.Size = New System.Drawing.Size(102, 13)
        Me.lblVideoBitrate.TabIndex = 11
        Me.lblVideoBitrate.Text = "Bitrate"
        '
        'lblFrameRate
        '
        Me.lblFrameRate.AutoEllipsis = True
        Me.lblFrameRate.ForeColor = System.Drawing.Color.Gray
        Me.lblFrameRate.Location = New System.Drawing.Point(136, 80)
        Me.lblFrameRate.Name = "lblFrameRate"
        Me.lblFrameRate.Size = New System.Drawing.Size(102, 13)
        Me.lblFrameRate.TabIndex = 10
        Me.lblFrameRate.Text = "Frame rate"
        '
        'lblVideoCodec
        '
        Me.lblVideoCodec.AutoEllipsis = True
        Me.lblVideoCodec.ForeColor = System.Drawing.Color.Gray
        Me.lblVideoCodec.Location = New System.Drawing.Point(20, 80)
        Me.lblVideoCodec.Name = "lblVideoCodec"
        Me.lblVideoCodec.Size = New System.Drawing.Size(100, 13)
        Me.lblVideoCodec.TabIndex = 9
        Me.lblVideoCodec.Text = "Video codec"
        '
        'lblHeight
        '
        Me.lblHeight.AutoEllipsis = True
        Me.lblHeight.ForeColor = System.Drawing.Color.Gray
        Me.lblHeight.Location = New System.Drawing.Point(248, 30)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(102, 13)
        Me.lblHeight.TabIndex = 7
        Me.lblHeight.Text = "Height"
        '
        'lblWidth
        '
        Me.lblWidth.AutoEllipsis = True
        Me.lblWidth.ForeColor = System.Drawing.Color.Gray
        Me.lblWidth.Location = New System.Drawing.Point(136, 30)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(102, 13)
        Me.lblWidth.TabIndex = 5
        Me.lblWidth.Text = "Width"
        '
        'lblVframesize
        '
        Me.lblVframesize.AutoEllipsis = True
        Me.lblVframesize.ForeColor = System.Drawing.Color.Gray
        Me.lblVframesize.Location = New System.Drawing.Point(20, 30)
        Me.lblVframesize.Name = "lblVframesize"
        Me.lblVframesize.Size = New System.Drawing.Size(100, 13)
        Me.lblVframesize.TabIndex = 4
        Me.lblVframesize.Text = "Frame size"
        '
        'lblChannels
        '
        Me.lblChannels.AutoEllipsis = True
        Me.lblChannels.ForeColor = System.Drawing.Color.Gray
        Me.lblChannels.Location = New System.Drawing.Point(126, 24)
        Me.lblChannels.Name = "lblChannels"
        Me.lblChannels.Size = New System.Drawing.Size(102, 13)
        Me.lblChannels.TabIndex = 15
        Me.lblChannels.Text = "Channels"
        '
        'lblAudioBitrate
        '
        Me.lblAudioBitrate.AutoEllipsis = True
        Me.lblAudioBitrate.ForeColor = System.Drawing.Color.Gray
        Me.lblAudioBitrate.Location = New System.Drawing.Point(342, 24)
        Me.lblAudioBitrate.Name = "lblAudioBitrate"
        Me.lblAudioBitrate.Size = New System.Drawing.Size(96, 13)
        Me.lblAudioBitrate.TabIndex = 11
        Me.lblAudioBitrate.Text = "Bitrate"
        '
        'lblSampleRate
        '
        Me.lblSampleRate.AutoEllipsis = True
        Me.lblSampleRate.ForeColor = System.Drawing.Color.Gray
        Me.lblSampleRate.Location = New System.Drawing.Point(234, 24)
        Me.lblSampleRate.Name = "lblSampleRate"
        Me.lblSampleRate.Size = New System.Drawing.Size(101, 13)
        Me.lblSampleRate.TabIndex = 10
        Me.lblSampleRate.Text = "Sample rate"
        '
        'lblAudioCodec
        '
        Me.lblAudioCodec.AutoEllipsis = True
        Me.lblAudioCodec.ForeColor = System.Drawing.Color.Gray
        Me.lblAudioCodec.Location = New System.Drawing.Point(21, 24)
        Me.lblAudioCodec.Name = "lblAudioCodec"
        Me.lblAudioCodec.Size = New System.Drawing.Size(99, 13)
        Me.lblAudioCodec.TabIndex = 9
        Me.lblAudioCodec.Text = "Audio codec"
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
        Me.MyForm1.ShowMax = False
        Me.MyForm1.Size = New System.Drawing.Size(519, 443)
        Me.MyForm1.TabIndex = 11
        Me.MyForm1.Title = "AVI preset editor"
        '
        'GroupBoxVideo
        '
        Me.GroupBoxVideo.Controls.Add(Me.nudVideoWidth)
        Me.GroupBoxVideo.Controls.Add(Me.nudVideoHeigth)
        Me.GroupBoxVideo.Controls.Add(Me.nudVideoBitRate)
        Me.GroupBoxVideo.Controls.Add(Me.cbbVideoBitRate)
        Me.GroupBoxVideo.Controls.Add(Me.cbbVideoFrameRate)
        Me.GroupBoxVideo.Controls.Add(Me.cbbVideoCodec)
        Me.GroupBoxVideo.Controls.Add(Me.cbbVideoFrameSize)
        Me.GroupBoxVideo.Controls.Add(Me.lblVideo)
        Me.GroupBoxVideo.Controls.Add(Me.lblVframesize)
        Me.GroupBoxVideo.Controls.Add(Me.lblHeight)
        Me.GroupBoxVideo.Controls.Add(Me.lblWidth)
        Me.GroupBoxVideo.Controls.Add(Me.lblVideoCodec)
        Me.GroupBoxVideo.Controls.Add(Me.lblVideoBitrate)
        Me.GroupBoxVideo.Controls.Add(Me.lblFrameRate)
        Me.GroupBoxVideo.Controls.Add(Me.Ctl_panel3)
        Me.GroupBoxVideo.Location = New System.Drawing.Point(19, 142)
        Me.GroupBoxVideo.Name = "GroupBoxVideo"
        Me.GroupBoxVideo.Size = New System.Drawing.Size(479, 142)
        Me.GroupBoxVideo.TabIndex = 159
        '
        'nudVideoWidth
        '
        Me.nudVideoWidth.BackgroundImage = CType(resources.GetObject("nudVideoWidth.BackgroundImage"), System.Drawing.Image)
        Me.nudVideoWidth.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudVideoWidth.Increment = 1
        Me.nudVideoWidth.Location = New System.Drawing.Point(140, 50)
        Me.nudVideoWidth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudVideoWidth.Max = 2048
        Me.nudVideoWidth.Min = 10
        Me.nudVideoWidth.Name = "nudVideoWidth"
        Me.nudVideoWidth.Size = New System.Drawing.Size(66, 23)
        Me.nudVideoWidth.TabIndex = 162
        Me.nudVideoWidth.Value = 1024
        '
        'nudVideoHeigth
        '
        Me.nudVideoHeigth.BackgroundImage = CType(resources.GetObject("nudVideoHeigth.BackgroundImage"), System.Drawing.Image)
        Me.nudVideoHeigth.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudVideoHeigth.Increment = 1
        Me.nudVideoHeigth.Location = New System.Drawing.Point(251, 49)
        Me.nudVideoHeigth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudVideoHeigth.Max = 2048
        Me.nudVideoHeigth.Min = 10
        Me.nudVideoHeigth.Name = "nudVideoHeigth"
        Me.nudVideoHeigth.Size = New System.Drawing.Size(66, 23)
        Me.nudVideoHeigth.TabIndex = 161
        Me.nudVideoHeigth.Value = 1024
        '
        'nudVideoBitRate
        '
        Me.nudVideoBitRate.BackgroundImage = CType(resources.GetObject("nudVideoBitRate.BackgroundImage"), System.Drawing.Image)
        Me.nudVideoBitRate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudVideoBitRate.Increment = 1
        Me.nudVideoBitRate.Location = New System.Drawing.Point(350, 107)
        Me.nudVideoBitRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudVideoBitRate.Max = 999999
        Me.nudVideoBitRate.Min = 64
        Me.nudVideoBitRate.Name = "nudVideoBitRate"
        Me.nudVideoBitRate.Size = New System.Drawing.Size(66, 23)
        Me.nudVideoBitRate.TabIndex = 160
        Me.nudVideoBitRate.Value = 1024
        '
        'cbbVideoBitRate
        '
        Me.cbbVideoBitRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbbVideoBitRate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbbVideoBitRate.Location = New System.Drawing.Point(251, 107)
        Me.cbbVideoBitRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbbVideoBitRate.Name = "cbbVideoBitRate"
        Me.cbbVideoBitRate.SelectedIndex = -1
        Me.cbbVideoBitRate.Size = New System.Drawing.Size(93, 24)
        Me.cbbVideoBitRate.TabIndex = 159
        '
        'cbbVideoFrameRate
        '
        Me.cbbVideoFrameRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbbVideoFrameRate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbbVideoFrameRate.Location = New System.Drawing.Point(139, 105)
        Me.cbbVideoFrameRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbbVideoFrameRate.Name = "cbbVideoFrameRate"
        Me.cbbVideoFrameRate.SelectedIndex = -1
        Me.cbbVideoFrameRate.Size = New System.Drawing.Size(93, 24)
        Me.cbbVideoFrameRate.TabIndex = 158
        '
        'cbbVideoCodec
        '
        Me.cbbVideoCodec.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbbVideoCodec.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbbVideoCodec.Location = New System.Drawing.Point(20, 104)
        Me.cbbVideoCodec.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbbVideoCodec.Name = "cbbVideoCodec"
        Me.cbbVideoCodec.SelectedIndex = -1
        Me.cbbVideoCodec.Size = New System.Drawing.Size(93, 24)
        Me.cbbVideoCodec.TabIndex = 157
        '
        'cbbVideoFrameSize
        '
        Me.cbbVideoFrameSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbbVideoFrameSize.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbbVideoFrameSize.Location = New System.Drawing.Point(20, 48)
        Me.cbbVideoFrameSize.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbbVideoFrameSize.Name = "cbbVideoFrameSize"
        Me.cbbVideoFrameSize.SelectedIndex = -1
        Me.cbbVideoFrameSize.Size = New System.Drawing.Size(93, 24)
        Me.cbbVideoFrameSize.TabIndex = 156
        '
        'lblVideo
        '
        Me.lblVideo.AutoSize = True
        Me.lblVideo.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblVideo.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblVideo.Location = New System.Drawing.Point(13, 4)
        Me.lblVideo.Name = "lblVideo"
        Me.lblVideo.Size = New System.Drawing.Size(33, 13)
        Me.lblVideo.TabIndex = 147
        Me.lblVideo.Text = "Video"
        '
        'Ctl_panel3
        '
        Me.Ctl_panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_panel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel3.Location = New System.Drawing.Point(1, 10)
        Me.Ctl_panel3.Name = "Ctl_panel3"
        Me.Ctl_panel3.Size = New System.Drawing.Size(477, 130)
        Me.Ctl_panel3.TabIndex = 155
        '
        'GroupBoxAudio
        '
        Me.GroupBoxAudio.Controls.Add(Me.cbbAudioBitrate)
        Me.GroupBoxAudio.Controls.Add(Me.cbbAudioSampleRate)
        Me.GroupBoxAudio.Controls.Add(Me.cbbAudioChannels)
        Me.GroupBoxAudio.Controls.Add(Me.cbbAudioCodec)
        Me.GroupBoxAudio.Controls.Add(Me.lblChannels)
        Me.GroupBoxAudio.Controls.Add(Me.lblAudio)
        Me.GroupBoxAudio.Controls.Add(Me.lblAudioCodec)
        Me.GroupBoxAudio.Controls.Add(Me.lblAudioBitrate)
        Me.GroupBoxAudio.Controls.Add(Me.lblSampleRate)
        Me.GroupBoxAudio.Controls.Add(Me.Ctl_panel1)
        Me.GroupBoxAudio.Location = New System.Drawing.Point(19, 303)
        Me.GroupBoxAudio.Name = "GroupBoxAudio"
        Me.GroupBoxAudio.Size = New System.Drawing.Size(478, 84)
        Me.GroupBoxAudio.TabIndex = 160
        '
        'cbbAudioBitrate
        '
        Me.cbbAudioBitrate.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbbAudioBitrate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbbAudioBitrate.Location = New System.Drawing.Point(345, 44)
        Me.cbbAudioBitrate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbbAudioBitrate.Name = "cbbAudioBitrate"
        Me.cbbAudioBitrate.SelectedIndex = -1
        Me.cbbAudioBitrate.Size = New System.Drawing.Size(93, 24)
        Me.cbbAudioBitrate.TabIndex = 161
        '
        'cbbAudioSampleRate
        '
        Me.cbbAudioSampleRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbbAudioSampleRate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbbAudioSampleRate.Location = New System.Drawing.Point(237, 44)
        Me.cbbAudioSampleRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbbAudioSampleRate.Name = "cbbAudioSampleRate"
        Me.cbbAudioSampleRate.SelectedIndex = -1
        Me.cbbAudioSampleRate.Size = New System.Drawing.Size(93, 24)
        Me.cbbAudioSampleRate.TabIndex = 160
        '
        'cbbAudioChannels
        '
        Me.cbbAudioChannels.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbbAudioChannels.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbbAudioChannels.Location = New System.Drawing.Point(129, 44)
        Me.cbbAudioChannels.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbbAudioChannels.Name = "cbbAudioChannels"
        Me.cbbAudioChannels.SelectedIndex = -1
        Me.cbbAudioChannels.Size = New System.Drawing.Size(93, 24)
        Me.cbbAudioChannels.TabIndex = 159
        '
        'cbbAudioCodec
        '
        Me.cbbAudioCodec.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.cbbAudioCodec.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbbAudioCodec.Location = New System.Drawing.Point(16, 44)
        Me.cbbAudioCodec.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbbAudioCodec.Name = "cbbAudioCodec"
        Me.cbbAudioCodec.SelectedIndex = -1
        Me.cbbAudioCodec.Size = New System.Drawing.Size(93, 24)
        Me.cbbAudioCodec.TabIndex = 158
        '
        'lblAudio
        '
        Me.lblAudio.AutoSize = True
        Me.lblAudio.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblAudio.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblAudio.Location = New System.Drawing.Point(13, 4)
        Me.lblAudio.Name = "lblAudio"
        Me.lblAudio.Size = New System.Drawing.Size(34, 13)
        Me.lblAudio.TabIndex = 147
        Me.lblAudio.Text = "Audio"
        '
        'Ctl_panel1
        '
        Me.Ctl_panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_panel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel1.Location = New System.Drawing.Point(1, 10)
        Me.Ctl_panel1.Name = "Ctl_panel1"
        Me.Ctl_panel1.Size = New System.Drawing.Size(476, 72)
        Me.Ctl_panel1.TabIndex = 155
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtTitle)
        Me.Panel2.Controls.Add(Me.lblName)
        Me.Panel2.Controls.Add(Me.picImage)
        Me.Panel2.Controls.Add(Me.Ctl_panel2)
        Me.Panel2.Location = New System.Drawing.Point(20, 52)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(479, 84)
        Me.Panel2.TabIndex = 161
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.txtTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.ForeColor = System.Drawing.Color.White
        Me.txtTitle.Location = New System.Drawing.Point(63, 33)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(374, 30)
        Me.txtTitle.TabIndex = 156
        Me.txtTitle.Visible = False
        '
        'Ctl_panel2
        '
        Me.Ctl_panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_panel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel2.Location = New System.Drawing.Point(1, 10)
        Me.Ctl_panel2.Name = "Ctl_panel2"
        Me.Ctl_panel2.Size = New System.Drawing.Size(477, 72)
        Me.Ctl_panel2.TabIndex = 155
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCancel.IsAutoSize = True
        Me.btnCancel.isEnabled = True
        Me.btnCancel.Location = New System.Drawing.Point(423, 411)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 162
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Title = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOK.IsAutoSize = True
        Me.btnOK.isEnabled = True
        Me.btnOK.Location = New System.Drawing.Point(342, 411)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 163
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Title = "OK"
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'frmPresetEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(519, 443)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBoxAudio)
        Me.Controls.Add(Me.GroupBoxVideo)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPresetEdit"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AVI preset editor"
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxVideo.ResumeLayout(False)
        Me.GroupBoxVideo.PerformLayout()
        Me.GroupBoxAudio.ResumeLayout(False)
        Me.GroupBoxAudio.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblVframesize As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblVideoCodec As System.Windows.Forms.Label
    Friend WithEvents lblFrameRate As System.Windows.Forms.Label
    Friend WithEvents lblVideoBitrate As System.Windows.Forms.Label
    Friend WithEvents lblAudioBitrate As System.Windows.Forms.Label
    Friend WithEvents lblSampleRate As System.Windows.Forms.Label
    Friend WithEvents lblAudioCodec As System.Windows.Forms.Label
    Friend WithEvents lblChannels As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Private WithEvents MyForm1 As EpisodeDownloader.myForm
    Private WithEvents GroupBoxVideo As System.Windows.Forms.Panel
    Private WithEvents lblVideo As System.Windows.Forms.Label
    Private WithEvents Ctl_panel3 As EpisodeDownloader.ctl_panel
    Private WithEvents GroupBoxAudio As System.Windows.Forms.Panel
    Private WithEvents lblAudio As System.Windows.Forms.Label
    Private WithEvents Ctl_panel1 As EpisodeDownloader.ctl_panel
    Private WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents Ctl_panel2 As EpisodeDownloader.ctl_panel
    Friend WithEvents btnOK As EpisodeDownloader.ctl_button
    Friend WithEvents btnCancel As EpisodeDownloader.ctl_button
    Friend WithEvents cbbVideoFrameSize As EpisodeDownloader.ctl_combox
    Friend WithEvents cbbAudioBitrate As EpisodeDownloader.ctl_combox
    Friend WithEvents cbbAudioSampleRate As EpisodeDownloader.ctl_combox
    Friend WithEvents cbbAudioChannels As EpisodeDownloader.ctl_combox
    Friend WithEvents cbbAudioCodec As EpisodeDownloader.ctl_combox
    Friend WithEvents cbbVideoBitRate As EpisodeDownloader.ctl_combox
    Friend WithEvents cbbVideoFrameRate As EpisodeDownloader.ctl_combox
    Friend WithEvents cbbVideoCodec As EpisodeDownloader.ctl_combox
    Friend WithEvents nudVideoBitRate As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudVideoHeigth As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents nudVideoWidth As EpisodeDownloader.ctl_numeric_up_down
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
End Class
