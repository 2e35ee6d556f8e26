<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_convert_item
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Panel_Image_BG_Black = New System.Windows.Forms.Panel()
        Me.Panel_Image_BG_Gray = New System.Windows.Forms.Panel()
        Me.PicStatus = New System.Windows.Forms.PictureBox()
        Me.Pic = New System.Windows.Forms.PictureBox()
        Me.Panel_BG = New System.Windows.Forms.Panel()
        Me.picTime = New System.Windows.Forms.PictureBox()
        Me.picAudio = New System.Windows.Forms.PictureBox()
        Me.llAudio = New System.Windows.Forms.LinkLabel()
        Me.picSubtitle = New System.Windows.Forms.PictureBox()
        Me.llSubtitle = New System.Windows.Forms.LinkLabel()
        Me.lblFinished = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.PictureBox()
        Me.cmsAudio = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsSubtitle = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MyProgressBar1 = New EpisodeDownloader.ctl_progressbar()
        Me.Panel_Image_BG_Black.SuspendLayout()
        Me.Panel_Image_BG_Gray.SuspendLayout()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_BG.SuspendLayout()
        CType(Me.picTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAudio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSubtitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(84, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(580, 16)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Title"
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfo.AutoEllipsis = True
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblInfo.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lblInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblInfo.Location = New System.Drawing.Point(102, 26)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(400, 13)
        Me.lblInfo.TabIndex = 2
        '
        'Panel_Image_BG_Black
        '
        Me.Panel_Image_BG_Black.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Panel_Image_BG_Black.Controls.Add(Me.Panel_Image_BG_Gray)
        Me.Panel_Image_BG_Black.Location = New System.Drawing.Point(3, 5)
        Me.Panel_Image_BG_Black.Name = "Panel_Image_BG_Black"
        Me.Panel_Image_BG_Black.Size = New System.Drawing.Size(75, 57)
        Me.Panel_Image_BG_Black.TabIndex = 4
        '
        'Panel_Image_BG_Gray
        '
        Me.Panel_Image_BG_Gray.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Image_BG_Gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.Panel_Image_BG_Gray.Controls.Add(Me.PicStatus)
        Me.Panel_Image_BG_Gray.Controls.Add(Me.Pic)
        Me.Panel_Image_BG_Gray.Location = New System.Drawing.Point(0, 1)
        Me.Panel_Image_BG_Gray.Name = "Panel_Image_BG_Gray"
        Me.Panel_Image_BG_Gray.Size = New System.Drawing.Size(73, 55)
        Me.Panel_Image_BG_Gray.TabIndex = 0
        '
        'PicStatus
        '
        Me.PicStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicStatus.Image = My.Resources.Resources.convert_waiting
        Me.PicStatus.Location = New System.Drawing.Point(49, 38)
        Me.PicStatus.Name = "PicStatus"
        Me.PicStatus.Size = New System.Drawing.Size(22, 15)
        Me.PicStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicStatus.TabIndex = 2
        Me.PicStatus.TabStop = False
        Me.PicStatus.Visible = False
        '
        'Pic
        '
        Me.Pic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic.Image = My.Resources.Resources.noPic
        Me.Pic.Location = New System.Drawing.Point(1, 1)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(71, 53)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic.TabIndex = 0
        Me.Pic.TabStop = False
        '
        'Panel_BG
        '
        Me.Panel_BG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_BG.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Panel_BG.Controls.Add(Me.btnDelete)
        Me.Panel_BG.Controls.Add(Me.lblFinished)
        Me.Panel_BG.Controls.Add(Me.MyProgressBar1)
        Me.Panel_BG.Controls.Add(Me.llSubtitle)
        Me.Panel_BG.Controls.Add(Me.picSubtitle)
        Me.Panel_BG.Controls.Add(Me.llAudio)
        Me.Panel_BG.Controls.Add(Me.picAudio)
        Me.Panel_BG.Controls.Add(Me.picTime)
        Me.Panel_BG.Controls.Add(Me.Panel_Image_BG_Black)
        Me.Panel_BG.Controls.Add(Me.lblTitle)
        Me.Panel_BG.Controls.Add(Me.lblInfo)
        Me.Panel_BG.Location = New System.Drawing.Point(1, 1)
        Me.Panel_BG.Name = "Panel_BG"
        Me.Panel_BG.Size = New System.Drawing.Size(695, 69)
        Me.Panel_BG.TabIndex = 8
        '
        'picTime
        '
        Me.picTime.Image = My.Resources.Resources.video_info_time
        Me.picTime.Location = New System.Drawing.Point(84, 24)
        Me.picTime.Name = "picTime"
        Me.picTime.Size = New System.Drawing.Size(16, 16)
        Me.picTime.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picTime.TabIndex = 9
        Me.picTime.TabStop = False
        '
        'picAudio
        '
        Me.picAudio.Image = My.Resources.Resources.video_info_audio
        Me.picAudio.Location = New System.Drawing.Point(84, 44)
        Me.picAudio.Name = "picAudio"
        Me.picAudio.Size = New System.Drawing.Size(16, 16)
        Me.picAudio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picAudio.TabIndex = 10
        Me.picAudio.TabStop = False
        '
        'llAudio
        '
        Me.llAudio.ActiveLinkColor = System.Drawing.Color.White
        Me.llAudio.AutoEllipsis = True
        Me.llAudio.BackColor = System.Drawing.Color.Transparent
        Me.llAudio.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.llAudio.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llAudio.LinkColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.llAudio.Location = New System.Drawing.Point(102, 46)
        Me.llAudio.Name = "llAudio"
        Me.llAudio.Size = New System.Drawing.Size(150, 13)
        Me.llAudio.TabIndex = 11
        Me.llAudio.TabStop = True
        Me.llAudio.Tag = ""
        Me.llAudio.Text = "Audio"
        '
        'picSubtitle
        '
        Me.picSubtitle.Image = My.Resources.Resources.video_info_subtitle
        Me.picSubtitle.Location = New System.Drawing.Point(267, 44)
        Me.picSubtitle.Name = "picSubtitle"
        Me.picSubtitle.Size = New System.Drawing.Size(16, 16)
        Me.picSubtitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSubtitle.TabIndex = 12
        Me.picSubtitle.TabStop = False
        '
        'llSubtitle
        '
        Me.llSubtitle.ActiveLinkColor = System.Drawing.Color.White
        Me.llSubtitle.AutoEllipsis = True
        Me.llSubtitle.BackColor = System.Drawing.Color.Transparent
        Me.llSubtitle.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.llSubtitle.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llSubtitle.LinkColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.llSubtitle.Location = New System.Drawing.Point(285, 46)
        Me.llSubtitle.Name = "llSubtitle"
        Me.llSubtitle.Size = New System.Drawing.Size(150, 13)
        Me.llSubtitle.TabIndex = 13
        Me.llSubtitle.TabStop = True
        Me.llSubtitle.Tag = ""
        Me.llSubtitle.Text = "Subtitle"
        '
        'lblFinished
        '
        Me.lblFinished.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFinished.BackColor = System.Drawing.Color.Transparent
        Me.lblFinished.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lblFinished.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblFinished.Location = New System.Drawing.Point(545, 46)
        Me.lblFinished.Name = "lblFinished"
        Me.lblFinished.Size = New System.Drawing.Size(140, 13)
        Me.lblFinished.TabIndex = 14
        Me.lblFinished.Text = "Finished"
        Me.lblFinished.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFinished.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Image = My.Resources.Resources.share_delete_normal
        Me.btnDelete.Location = New System.Drawing.Point(673, 5)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(12, 12)
        Me.btnDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnDelete.TabIndex = 15
        Me.btnDelete.TabStop = False
        '
        'cmsAudio
        '
        Me.cmsAudio.Name = "cmsAudio"
        Me.cmsAudio.ShowCheckMargin = True
        Me.cmsAudio.ShowImageMargin = False
        Me.cmsAudio.Size = New System.Drawing.Size(61, 4)
        '
        'cmsSubtitle
        '
        Me.cmsSubtitle.Name = "cmsSubtitle"
        Me.cmsSubtitle.ShowCheckMargin = True
        Me.cmsSubtitle.ShowImageMargin = False
        Me.cmsSubtitle.Size = New System.Drawing.Size(61, 4)
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        '
        'MyProgressBar1
        '
        Me.MyProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.MyProgressBar1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyProgressBar1.Location = New System.Drawing.Point(565, 50)
        Me.MyProgressBar1.Margin = New System.Windows.Forms.Padding(0)
        Me.MyProgressBar1.Max = 100
        Me.MyProgressBar1.Min = 0
        Me.MyProgressBar1.Name = "MyProgressBar1"
        Me.MyProgressBar1.Size = New System.Drawing.Size(120, 7)
        Me.MyProgressBar1.TabIndex = 0
        Me.MyProgressBar1.Visible = False
        '
        'ctl_convert_item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Controls.Add(Me.Panel_BG)
        Me.Dock = System.Windows.Forms.DockStyle.Top
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ctl_convert_item"
        Me.Size = New System.Drawing.Size(697, 71)
        Me.Panel_Image_BG_Black.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.PerformLayout()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_BG.ResumeLayout(False)
        CType(Me.picTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAudio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSubtitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Panel_Image_BG_Black As System.Windows.Forms.Panel
    Friend WithEvents Panel_Image_BG_Gray As System.Windows.Forms.Panel
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents MyProgressBar1 As EpisodeDownloader.ctl_progressbar
    Friend WithEvents PicStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_BG As System.Windows.Forms.Panel
    Friend WithEvents picTime As System.Windows.Forms.PictureBox
    Friend WithEvents picAudio As System.Windows.Forms.PictureBox
    Friend WithEvents llAudio As System.Windows.Forms.LinkLabel
    Friend WithEvents picSubtitle As System.Windows.Forms.PictureBox
    Friend WithEvents llSubtitle As System.Windows.Forms.LinkLabel
    Friend WithEvents lblFinished As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.PictureBox
    Friend WithEvents cmsAudio As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsSubtitle As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
