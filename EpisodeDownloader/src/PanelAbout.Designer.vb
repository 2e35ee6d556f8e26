Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelAbout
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
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.llWeb = New System.Windows.Forms.LinkLabel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.p = New System.Windows.Forms.Panel
        Me.picAbout = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Ctl_line1 = New EpisodeDownloader.ctl_line
        Me.p.SuspendLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCopyright
        '
        Me.lblCopyright.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.ForeColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.lblCopyright.Location = New System.Drawing.Point(500, 503)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(183, 13)
        Me.lblCopyright.TabIndex = 8
        Me.lblCopyright.Text = "Copyright 2007-2009(C) Zenvitor"
        '
        'llWeb
        '
        Me.llWeb.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llWeb.AutoSize = True
        Me.llWeb.LinkColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.llWeb.Location = New System.Drawing.Point(479, 524)
        Me.llWeb.Name = "llWeb"
        Me.llWeb.Size = New System.Drawing.Size(204, 13)
        Me.llWeb.TabIndex = 9
        Me.llWeb.TabStop = True
        Me.llWeb.Text = "http://www.video-tools.example"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.lblVersion.Location = New System.Drawing.Point(291, 38)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(125, 13)
        Me.lblVersion.TabIndex = 12
        Me.lblVersion.Text = "V1.0.1 (Build 2008.9.10)"
        '
        'lblEmail
        '
        Me.lblEmail.AutoEllipsis = True
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEmail.Location = New System.Drawing.Point(131, 67)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(207, 26)
        Me.lblEmail.TabIndex = 9
        Me.lblEmail.Text = "Registered for support@zenvitor.com " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Deluxe version"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p
        '
        Me.p.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p.Controls.Add(Me.Ctl_line1)
        Me.p.Controls.Add(Me.PictureBox1)
        Me.p.Controls.Add(Me.lblEmail)
        Me.p.Controls.Add(Me.picAbout)
        Me.p.Controls.Add(Me.lblVersion)
        Me.p.Location = New System.Drawing.Point(125, 228)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(430, 105)
        Me.p.TabIndex = 13
        '
        'picAbout
        '
        Me.picAbout.Image = My.Resources.Resources.install_ico
        Me.picAbout.Location = New System.Drawing.Point(7, 8)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(96, 96)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAbout.TabIndex = 0
        Me.picAbout.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.text_episode_downloader
        Me.PictureBox1.Location = New System.Drawing.Point(134, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(284, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Ctl_line1
        '
        Me.Ctl_line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_line1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_line1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_line1.Location = New System.Drawing.Point(134, 57)
        Me.Ctl_line1.Name = "Ctl_line1"
        Me.Ctl_line1.Size = New System.Drawing.Size(229, 3)
        Me.Ctl_line1.TabIndex = 14
        '
        'PanelAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.llWeb)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelAbout"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents picAbout As System.Windows.Forms.PictureBox
    Private WithEvents lblCopyright As System.Windows.Forms.Label
    Private WithEvents llWeb As System.Windows.Forms.LinkLabel
    Private WithEvents lblVersion As System.Windows.Forms.Label
    Private WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ctl_line1 As EpisodeDownloader.ctl_line

End Class
