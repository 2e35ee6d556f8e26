<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemDownload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemDownload))
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblSize = New System.Windows.Forms.Label
        Me.Panel_Image_BG_Black = New System.Windows.Forms.Panel
        Me.Panel_Image_BG_Gray = New System.Windows.Forms.Panel
        Me.PicStatus = New System.Windows.Forms.PictureBox
        Me.Pic = New System.Windows.Forms.PictureBox
        Me.lblSpeed = New System.Windows.Forms.Label
        Me.Panel_BG = New System.Windows.Forms.Panel
        Me.DownloadControl1 = New DownloadControl
        Me.MyProgressBar1 = New myProgressBar
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StartDownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopDownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel_Image_BG_Black.SuspendLayout()
        Me.Panel_Image_BG_Gray.SuspendLayout()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_BG.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(81, 6)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(172, 34)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "TitleTitleTitleTitleTitleTitleTitleTitleTitleTitTitleTitleTitleTitleleTitleTitleTitleTitleTitleTitleleTitl"
        '
        'lblSize
        '
        Me.lblSize.AutoEllipsis = True
        Me.lblSize.BackColor = System.Drawing.Color.Transparent
        Me.lblSize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSize.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblSize.Location = New System.Drawing.Point(84, 40)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(74, 11)
        Me.lblSize.TabIndex = 2
        Me.lblSize.Text = "Size: 999Mib"
        '
        'Panel_Image_BG_Black
        '
        Me.Panel_Image_BG_Black.BackColor = System.Drawing.Color.Black
        Me.Panel_Image_BG_Black.Controls.Add(Me.Panel_Image_BG_Gray)
        Me.Panel_Image_BG_Black.Location = New System.Drawing.Point(3, 5)
        Me.Panel_Image_BG_Black.Name = "Panel_Image_BG_Black"
        Me.Panel_Image_BG_Black.Size = New System.Drawing.Size(75, 58)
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
        Me.Panel_Image_BG_Gray.Size = New System.Drawing.Size(73, 56)
        Me.Panel_Image_BG_Gray.TabIndex = 0
        '
        'PicStatus
        '
        Me.PicStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicStatus.Image = Global.EpisodeDownloader.My.Resources.Resources.downloading
        Me.PicStatus.Location = New System.Drawing.Point(49, 39)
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
        Me.Pic.Image = Global.EpisodeDownloader.My.Resources.Resources.noPic
        Me.Pic.Location = New System.Drawing.Point(1, 1)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(71, 54)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic.TabIndex = 0
        Me.Pic.TabStop = False
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoEllipsis = True
        Me.lblSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblSpeed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSpeed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSpeed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblSpeed.Location = New System.Drawing.Point(160, 40)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(88, 11)
        Me.lblSpeed.TabIndex = 5
        Me.lblSpeed.Text = "Speed: 1000Kib/s"
        '
        'Panel_BG
        '
        Me.Panel_BG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_BG.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Panel_BG.Controls.Add(Me.DownloadControl1)
        Me.Panel_BG.Controls.Add(Me.MyProgressBar1)
        Me.Panel_BG.Controls.Add(Me.Panel_Image_BG_Black)
        Me.Panel_BG.Controls.Add(Me.lblTitle)
        Me.Panel_BG.Controls.Add(Me.lblSize)
        Me.Panel_BG.Controls.Add(Me.lblSpeed)
        Me.Panel_BG.Location = New System.Drawing.Point(1, 1)
        Me.Panel_BG.Name = "Panel_BG"
        Me.Panel_BG.Size = New System.Drawing.Size(257, 68)
        Me.Panel_BG.TabIndex = 8
        '
        'DownloadControl1
        '
        Me.DownloadControl1.BackColor = System.Drawing.Color.Transparent
        Me.DownloadControl1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadControl1.Location = New System.Drawing.Point(184, 3)
        Me.DownloadControl1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DownloadControl1.Name = "DownloadControl1"
        Me.DownloadControl1.Size = New System.Drawing.Size(71, 17)
        Me.DownloadControl1.TabIndex = 3
        '
        'MyProgressBar1
        '
        Me.MyProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.MyProgressBar1.BackgroundImage = CType(resources.GetObject("MyProgressBar1.BackgroundImage"), System.Drawing.Image)
        Me.MyProgressBar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MyProgressBar1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyProgressBar1.Location = New System.Drawing.Point(85, 54)
        Me.MyProgressBar1.Margin = New System.Windows.Forms.Padding(0)
        Me.MyProgressBar1.Name = "MyProgressBar1"
        Me.MyProgressBar1.Progress_Max = 100
        Me.MyProgressBar1.Progress_Min = 0
        Me.MyProgressBar1.Progress_Value = 100
        Me.MyProgressBar1.Size = New System.Drawing.Size(162, 7)
        Me.MyProgressBar1.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackgroundImage = Global.EpisodeDownloader.My.Resources.Resources.Line_Left
        Me.ContextMenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartDownloadToolStripMenuItem, Me.StopDownloadToolStripMenuItem, Me.ToolStripMenuItem1, Me.RemoveToolStripMenuItem, Me.ToolStripMenuItem2, Me.ConvertToolStripMenuItem, Me.PlayToolStripMenuItem, Me.OpenFolderToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 170)
        '
        'StartDownloadToolStripMenuItem
        '
        Me.StartDownloadToolStripMenuItem.ForeColor = System.Drawing.SystemColors.Control
        Me.StartDownloadToolStripMenuItem.Image = Global.EpisodeDownloader.My.Resources.Resources.download1
        Me.StartDownloadToolStripMenuItem.Name = "StartDownloadToolStripMenuItem"
        Me.StartDownloadToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.StartDownloadToolStripMenuItem.Text = "Start"
        '
        'StopDownloadToolStripMenuItem
        '
        Me.StopDownloadToolStripMenuItem.ForeColor = System.Drawing.SystemColors.Control
        Me.StopDownloadToolStripMenuItem.Image = Global.EpisodeDownloader.My.Resources.Resources.pause1
        Me.StopDownloadToolStripMenuItem.Name = "StopDownloadToolStripMenuItem"
        Me.StopDownloadToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.StopDownloadToolStripMenuItem.Text = "Pause"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.ForeColor = System.Drawing.SystemColors.Control
        Me.RemoveToolStripMenuItem.Image = Global.EpisodeDownloader.My.Resources.Resources.del1
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'ConvertToolStripMenuItem
        '
        Me.ConvertToolStripMenuItem.ForeColor = System.Drawing.SystemColors.Control
        Me.ConvertToolStripMenuItem.Image = Global.EpisodeDownloader.My.Resources.Resources.convert1
        Me.ConvertToolStripMenuItem.Name = "ConvertToolStripMenuItem"
        Me.ConvertToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ConvertToolStripMenuItem.Text = "Convert"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.ForeColor = System.Drawing.SystemColors.Control
        Me.PlayToolStripMenuItem.Image = Global.EpisodeDownloader.My.Resources.Resources.play1
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'OpenFolderToolStripMenuItem
        '
        Me.OpenFolderToolStripMenuItem.ForeColor = System.Drawing.SystemColors.Control
        Me.OpenFolderToolStripMenuItem.Image = Global.EpisodeDownloader.My.Resources.Resources.open1
        Me.OpenFolderToolStripMenuItem.Name = "OpenFolderToolStripMenuItem"
        Me.OpenFolderToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenFolderToolStripMenuItem.Text = "Open folder"
        '
        'ItemDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Panel_BG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(0, 1, 2, 1)
        Me.Name = "ItemDownload"
        Me.Size = New System.Drawing.Size(259, 70)
        Me.Panel_Image_BG_Black.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.PerformLayout()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_BG.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents Panel_Image_BG_Black As System.Windows.Forms.Panel
    Friend WithEvents Panel_Image_BG_Gray As System.Windows.Forms.Panel
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents MyProgressBar1 As EpisodeDownloader.myProgressBar
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents PicStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_BG As System.Windows.Forms.Panel
    Friend WithEvents DownloadControl1 As EpisodeDownloader.DownloadControl
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StartDownloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopDownloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConvertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
