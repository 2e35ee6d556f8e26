<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_download_item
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
        Me.lblDownloadInfo = New System.Windows.Forms.Label()
        Me.Panel_Image_BG_Black = New System.Windows.Forms.Panel()
        Me.Panel_Image_BG_Gray = New System.Windows.Forms.Panel()
        Me.btnShare = New System.Windows.Forms.PictureBox()
        Me.picHD = New System.Windows.Forms.PictureBox()
        Me.PicStatus = New System.Windows.Forms.PictureBox()
        Me.Pic = New System.Windows.Forms.PictureBox()
        Me.Panel_BG = New System.Windows.Forms.Panel()
        Me.lblVideoTime = New System.Windows.Forms.Label()
        Me.TimerDownloadInfo = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MyProgressBar1 = New EpisodeDownloader.ctl_progressbar()
        Me.Panel_Image_BG_Black.SuspendLayout()
        Me.Panel_Image_BG_Gray.SuspendLayout()
        CType(Me.btnShare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_BG.SuspendLayout()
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
        Me.lblTitle.Location = New System.Drawing.Point(81, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(130, 28)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Title" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Title"
        '
        'lblDownloadInfo
        '
        Me.lblDownloadInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDownloadInfo.AutoEllipsis = True
        Me.lblDownloadInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblDownloadInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDownloadInfo.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lblDownloadInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblDownloadInfo.Location = New System.Drawing.Point(85, 38)
        Me.lblDownloadInfo.Name = "lblDownloadInfo"
        Me.lblDownloadInfo.Size = New System.Drawing.Size(120, 12)
        Me.lblDownloadInfo.TabIndex = 2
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
        Me.Panel_Image_BG_Gray.Controls.Add(Me.btnShare)
        Me.Panel_Image_BG_Gray.Controls.Add(Me.picHD)
        Me.Panel_Image_BG_Gray.Controls.Add(Me.PicStatus)
        Me.Panel_Image_BG_Gray.Controls.Add(Me.Pic)
        Me.Panel_Image_BG_Gray.Location = New System.Drawing.Point(0, 1)
        Me.Panel_Image_BG_Gray.Name = "Panel_Image_BG_Gray"
        Me.Panel_Image_BG_Gray.Size = New System.Drawing.Size(73, 55)
        Me.Panel_Image_BG_Gray.TabIndex = 0
        '
        'btnShare
        '
        Me.btnShare.BackColor = System.Drawing.Color.Transparent
        Me.btnShare.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShare.Image = My.Resources.Resources.share1
        Me.btnShare.Location = New System.Drawing.Point(60, 1)
        Me.btnShare.Name = "btnShare"
        Me.btnShare.Size = New System.Drawing.Size(12, 12)
        Me.btnShare.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnShare.TabIndex = 6
        Me.btnShare.TabStop = False
        Me.btnShare.Visible = False
        '
        'picHD
        '
        Me.picHD.Image = My.Resources.Resources.hd_video
        Me.picHD.Location = New System.Drawing.Point(2, 2)
        Me.picHD.Name = "picHD"
        Me.picHD.Size = New System.Drawing.Size(18, 15)
        Me.picHD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picHD.TabIndex = 3
        Me.picHD.TabStop = False
        Me.picHD.Visible = False
        '
        'PicStatus
        '
        Me.PicStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicStatus.Image = My.Resources.Resources.downloading
        Me.PicStatus.Location = New System.Drawing.Point(49, 38)
        Me.PicStatus.Name = "PicStatus"
        Me.PicStatus.Size = New System.Drawing.Size(22, 15)
        Me.PicStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicStatus.TabIndex = 2
        Me.PicStatus.TabStop = False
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
        Me.Panel_BG.Controls.Add(Me.MyProgressBar1)
        Me.Panel_BG.Controls.Add(Me.Panel_Image_BG_Black)
        Me.Panel_BG.Controls.Add(Me.lblTitle)
        Me.Panel_BG.Controls.Add(Me.lblDownloadInfo)
        Me.Panel_BG.Controls.Add(Me.lblVideoTime)
        Me.Panel_BG.Location = New System.Drawing.Point(1, 1)
        Me.Panel_BG.Name = "Panel_BG"
        Me.Panel_BG.Size = New System.Drawing.Size(215, 69)
        Me.Panel_BG.TabIndex = 8
        '
        'lblVideoTime
        '
        Me.lblVideoTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoTime.AutoEllipsis = True
        Me.lblVideoTime.BackColor = System.Drawing.Color.Transparent
        Me.lblVideoTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblVideoTime.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lblVideoTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblVideoTime.Location = New System.Drawing.Point(85, 53)
        Me.lblVideoTime.Name = "lblVideoTime"
        Me.lblVideoTime.Size = New System.Drawing.Size(120, 12)
        Me.lblVideoTime.TabIndex = 5
        Me.lblVideoTime.Visible = False
        '
        'TimerDownloadInfo
        '
        Me.TimerDownloadInfo.Enabled = True
        Me.TimerDownloadInfo.Interval = 1000
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 100
        '
        'MyProgressBar1
        '
        Me.MyProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.MyProgressBar1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyProgressBar1.Location = New System.Drawing.Point(85, 55)
        Me.MyProgressBar1.Margin = New System.Windows.Forms.Padding(0)
        Me.MyProgressBar1.Max = 100
        Me.MyProgressBar1.Min = 0
        Me.MyProgressBar1.Name = "MyProgressBar1"
        Me.MyProgressBar1.Size = New System.Drawing.Size(120, 7)
        Me.MyProgressBar1.TabIndex = 0
        Me.MyProgressBar1.Value = 50
        '
        'ctl_download_item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Controls.Add(Me.Panel_BG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(0, 1, 2, 1)
        Me.Name = "ctl_download_item"
        Me.Size = New System.Drawing.Size(217, 71)
        Me.Panel_Image_BG_Black.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.PerformLayout()
        CType(Me.btnShare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_BG.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDownloadInfo As System.Windows.Forms.Label
    Friend WithEvents Panel_Image_BG_Black As System.Windows.Forms.Panel
    Friend WithEvents Panel_Image_BG_Gray As System.Windows.Forms.Panel
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents MyProgressBar1 As EpisodeDownloader.ctl_progressbar
    Friend WithEvents PicStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_BG As System.Windows.Forms.Panel
    Friend WithEvents picHD As System.Windows.Forms.PictureBox
    Friend WithEvents TimerDownloadInfo As System.Windows.Forms.Timer
    Friend WithEvents lblVideoTime As System.Windows.Forms.Label
    Friend WithEvents btnShare As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
