<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdd2DownloadSuccess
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTtile = New System.Windows.Forms.Label()
        Me.lblContent = New System.Windows.Forms.Label()
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.cbDontShow = New EpisodeDownloader.ctl_checkbox()
        Me.btnIKnown = New EpisodeDownloader.ctl_button()
        Me.Ctl_message_window1 = New EpisodeDownloader.ctl_message_window()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.p = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Update_LastestVersion
        Me.PictureBox1.Location = New System.Drawing.Point(5, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'lblTtile
        '
        Me.lblTtile.AutoEllipsis = True
        Me.lblTtile.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTtile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTtile.Location = New System.Drawing.Point(29, 4)
        Me.lblTtile.Name = "lblTtile"
        Me.lblTtile.Size = New System.Drawing.Size(236, 13)
        Me.lblTtile.TabIndex = 10
        Me.lblTtile.Text = "Added successfully"
        '
        'lblContent
        '
        Me.lblContent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblContent.AutoEllipsis = True
        Me.lblContent.ForeColor = System.Drawing.Color.Goldenrod
        Me.lblContent.Location = New System.Drawing.Point(6, 22)
        Me.lblContent.Name = "lblContent"
        Me.lblContent.Size = New System.Drawing.Size(278, 50)
        Me.lblContent.TabIndex = 11
        Me.lblContent.Text = "This video has been added to download list successfully" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can manage it in the download li" & _
            "st"
        Me.lblContent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = My.Resources.Resources.close1
        Me.btnClose.Location = New System.Drawing.Point(271, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(16, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 14
        Me.btnClose.TabStop = False
        '
        'cbDontShow
        '
        Me.cbDontShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDontShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbDontShow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDontShow.Location = New System.Drawing.Point(5, 79)
        Me.cbDontShow.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbDontShow.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbDontShow.Name = "cbDontShow"
        Me.cbDontShow.Size = New System.Drawing.Size(131, 17)
        Me.cbDontShow.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbDontShow.TabIndex = 13
        Me.cbDontShow.Title = "Don't show this again"
        '
        'btnIKnown
        '
        Me.btnIKnown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIKnown.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnIKnown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIKnown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnIKnown.IsAutoSize = True
        Me.btnIKnown.isEnabled = True
        Me.btnIKnown.Location = New System.Drawing.Point(211, 76)
        Me.btnIKnown.Name = "btnIKnown"
        Me.btnIKnown.Size = New System.Drawing.Size(75, 24)
        Me.btnIKnown.TabIndex = 12
        Me.btnIKnown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnIKnown.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIKnown.Title = "Close"
        '
        'Ctl_message_window1
        '
        Me.Ctl_message_window1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_message_window1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ctl_message_window1.Form = Me
        Me.Ctl_message_window1.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_message_window1.MyBorderWidth = 1
        Me.Ctl_message_window1.MycolorBackground = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_message_window1.MycolorBorder = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Ctl_message_window1.MycornerRadius = 5
        Me.Ctl_message_window1.MycurveHeight = 30
        Me.Ctl_message_window1.MycurveWidth = 30
        Me.Ctl_message_window1.Myorientation = EpisodeDownloader.Orientation.Bottom
        Me.Ctl_message_window1.MyrightSpace = 30
        Me.Ctl_message_window1.Name = "Ctl_message_window1"
        Me.Ctl_message_window1.Size = New System.Drawing.Size(300, 142)
        Me.Ctl_message_window1.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 300
        '
        'p
        '
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.p.Controls.Add(Me.btnClose)
        Me.p.Controls.Add(Me.cbDontShow)
        Me.p.Controls.Add(Me.PictureBox1)
        Me.p.Controls.Add(Me.btnIKnown)
        Me.p.Controls.Add(Me.lblTtile)
        Me.p.Controls.Add(Me.lblContent)
        Me.p.Location = New System.Drawing.Point(5, 5)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(290, 103)
        Me.p.TabIndex = 15
        '
        'frmAdd2DownloadSuccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(300, 142)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.Ctl_message_window1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAdd2DownloadSuccess"
        Me.Opacity = 0.0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Added successfully"
        Me.TransparencyKey = System.Drawing.Color.Maroon
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ctl_message_window1 As EpisodeDownloader.ctl_message_window
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTtile As System.Windows.Forms.Label
    Friend WithEvents lblContent As System.Windows.Forms.Label
    Friend WithEvents btnIKnown As ctl_button
    Friend WithEvents cbDontShow As ctl_checkbox
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents p As System.Windows.Forms.Panel
End Class
