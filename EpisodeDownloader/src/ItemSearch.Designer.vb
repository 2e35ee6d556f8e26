<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemSearch
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.Panel_Image_BG_Black = New System.Windows.Forms.Panel()
        Me.Panel_Image_BG_Gray = New System.Windows.Forms.Panel()
        Me.PicStatus = New System.Windows.Forms.PictureBox()
        Me.Pic = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_BG = New System.Windows.Forms.Panel()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.Panel_Image_BG_Black.SuspendLayout()
        Me.Panel_Image_BG_Gray.SuspendLayout()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_BG.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(83, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(162, 13)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Title"
        '
        'lblDesc
        '
        Me.lblDesc.AutoEllipsis = True
        Me.lblDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblDesc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDesc.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDesc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblDesc.Location = New System.Drawing.Point(82, 39)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(162, 24)
        Me.lblDesc.TabIndex = 2
        Me.lblDesc.Text = "Description" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Description" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Description"
        '
        'Panel_Image_BG_Black
        '
        Me.Panel_Image_BG_Black.BackColor = System.Drawing.Color.Black
        Me.Panel_Image_BG_Black.Controls.Add(Me.Panel_Image_BG_Gray)
        Me.Panel_Image_BG_Black.Location = New System.Drawing.Point(5, 6)
        Me.Panel_Image_BG_Black.Name = "Panel_Image_BG_Black"
        Me.Panel_Image_BG_Black.Size = New System.Drawing.Size(73, 58)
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
        Me.Panel_Image_BG_Gray.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Image_BG_Gray.Name = "Panel_Image_BG_Gray"
        Me.Panel_Image_BG_Gray.Size = New System.Drawing.Size(71, 56)
        Me.Panel_Image_BG_Gray.TabIndex = 0
        '
        'PicStatus
        '
        Me.PicStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicStatus.Image = Global.EpisodeDownloader.My.Resources.Resources.downloading
        Me.PicStatus.Location = New System.Drawing.Point(46, 38)
        Me.PicStatus.Name = "PicStatus"
        Me.PicStatus.Size = New System.Drawing.Size(22, 15)
        Me.PicStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicStatus.TabIndex = 3
        Me.PicStatus.TabStop = False
        '
        'Pic
        '
        Me.Pic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic.Image = Global.EpisodeDownloader.My.Resources.Resources.noPic
        Me.Pic.Location = New System.Drawing.Point(1, 1)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(69, 54)
        Me.Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic.TabIndex = 0
        Me.Pic.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic, "Click to download")
        '
        'Panel_BG
        '
        Me.Panel_BG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_BG.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Panel_BG.Controls.Add(Me.lblDuration)
        Me.Panel_BG.Controls.Add(Me.lblDesc)
        Me.Panel_BG.Controls.Add(Me.Panel_Image_BG_Black)
        Me.Panel_BG.Controls.Add(Me.lblTitle)
        Me.Panel_BG.Location = New System.Drawing.Point(1, 1)
        Me.Panel_BG.Name = "Panel_BG"
        Me.Panel_BG.Size = New System.Drawing.Size(249, 69)
        Me.Panel_BG.TabIndex = 5
        '
        'lblDuration
        '
        Me.lblDuration.AutoEllipsis = True
        Me.lblDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblDuration.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDuration.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblDuration.ForeColor = System.Drawing.Color.Silver
        Me.lblDuration.Location = New System.Drawing.Point(82, 24)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(162, 12)
        Me.lblDuration.TabIndex = 5
        Me.lblDuration.Text = "Pub:10/12/2009 Duration:00:12:34"
        '
        'ItemSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Controls.Add(Me.Panel_BG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Name = "ItemSearch"
        Me.Size = New System.Drawing.Size(251, 71)
        Me.Panel_Image_BG_Black.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.ResumeLayout(False)
        Me.Panel_Image_BG_Gray.PerformLayout()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_BG.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents Panel_Image_BG_Black As System.Windows.Forms.Panel
    Friend WithEvents Panel_Image_BG_Gray As System.Windows.Forms.Panel
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PicStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_BG As System.Windows.Forms.Panel
    Friend WithEvents lblDuration As System.Windows.Forms.Label

End Class
