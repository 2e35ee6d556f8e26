<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShareIt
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
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.picShare = New System.Windows.Forms.PictureBox()
        Me.lblTtile = New System.Windows.Forms.Label()
        Me.p = New System.Windows.Forms.Panel()
        Me.btnMyspace = New System.Windows.Forms.PictureBox()
        Me.btnDelicious = New System.Windows.Forms.PictureBox()
        Me.btnStumbleupon = New System.Windows.Forms.PictureBox()
        Me.btnReddit = New System.Windows.Forms.PictureBox()
        Me.btnTwitter = New System.Windows.Forms.PictureBox()
        Me.btnFacebook = New System.Windows.Forms.PictureBox()
        Me.btnCancel = New EpisodeDownloader.ctl_button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Ctl_message_window1 = New EpisodeDownloader.ctl_message_window()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p.SuspendLayout()
        CType(Me.btnMyspace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelicious, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStumbleupon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnReddit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTwitter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFacebook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = My.Resources.Resources.close1
        Me.btnClose.Location = New System.Drawing.Point(187, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(16, 16)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnClose.TabIndex = 6
        Me.btnClose.TabStop = False
        '
        'picShare
        '
        Me.picShare.Image = My.Resources.Resources.share1
        Me.picShare.Location = New System.Drawing.Point(8, 6)
        Me.picShare.Name = "picShare"
        Me.picShare.Size = New System.Drawing.Size(16, 16)
        Me.picShare.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picShare.TabIndex = 9
        Me.picShare.TabStop = False
        '
        'lblTtile
        '
        Me.lblTtile.AutoSize = True
        Me.lblTtile.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTtile.ForeColor = System.Drawing.Color.White
        Me.lblTtile.Location = New System.Drawing.Point(31, 8)
        Me.lblTtile.Name = "lblTtile"
        Me.lblTtile.Size = New System.Drawing.Size(98, 13)
        Me.lblTtile.TabIndex = 8
        Me.lblTtile.Text = "Share this video"
        '
        'p
        '
        Me.p.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.p.Controls.Add(Me.btnMyspace)
        Me.p.Controls.Add(Me.btnDelicious)
        Me.p.Controls.Add(Me.btnStumbleupon)
        Me.p.Controls.Add(Me.btnReddit)
        Me.p.Controls.Add(Me.btnTwitter)
        Me.p.Controls.Add(Me.btnFacebook)
        Me.p.Controls.Add(Me.lblTtile)
        Me.p.Controls.Add(Me.picShare)
        Me.p.Controls.Add(Me.btnCancel)
        Me.p.Controls.Add(Me.btnClose)
        Me.p.Location = New System.Drawing.Point(3, 3)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(208, 105)
        Me.p.TabIndex = 14
        '
        'btnMyspace
        '
        Me.btnMyspace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMyspace.Image = My.Resources.Resources.logo_myspace
        Me.btnMyspace.Location = New System.Drawing.Point(72, 37)
        Me.btnMyspace.Name = "btnMyspace"
        Me.btnMyspace.Size = New System.Drawing.Size(32, 32)
        Me.btnMyspace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnMyspace.TabIndex = 19
        Me.btnMyspace.TabStop = False
        '
        'btnDelicious
        '
        Me.btnDelicious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelicious.Image = My.Resources.Resources.logo_delicious
        Me.btnDelicious.Location = New System.Drawing.Point(168, 37)
        Me.btnDelicious.Name = "btnDelicious"
        Me.btnDelicious.Size = New System.Drawing.Size(32, 32)
        Me.btnDelicious.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDelicious.TabIndex = 18
        Me.btnDelicious.TabStop = False
        '
        'btnStumbleupon
        '
        Me.btnStumbleupon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStumbleupon.Image = My.Resources.Resources.logo_stumbleupon
        Me.btnStumbleupon.Location = New System.Drawing.Point(136, 37)
        Me.btnStumbleupon.Name = "btnStumbleupon"
        Me.btnStumbleupon.Size = New System.Drawing.Size(32, 32)
        Me.btnStumbleupon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnStumbleupon.TabIndex = 17
        Me.btnStumbleupon.TabStop = False
        '
        'btnReddit
        '
        Me.btnReddit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReddit.Image = My.Resources.Resources.logo_reddit
        Me.btnReddit.Location = New System.Drawing.Point(104, 37)
        Me.btnReddit.Name = "btnReddit"
        Me.btnReddit.Size = New System.Drawing.Size(32, 32)
        Me.btnReddit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnReddit.TabIndex = 16
        Me.btnReddit.TabStop = False
        '
        'btnTwitter
        '
        Me.btnTwitter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTwitter.Image = My.Resources.Resources.logo_twitter
        Me.btnTwitter.Location = New System.Drawing.Point(8, 37)
        Me.btnTwitter.Name = "btnTwitter"
        Me.btnTwitter.Size = New System.Drawing.Size(32, 32)
        Me.btnTwitter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnTwitter.TabIndex = 15
        Me.btnTwitter.TabStop = False
        '
        'btnFacebook
        '
        Me.btnFacebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFacebook.Image = My.Resources.Resources.logo_facebook
        Me.btnFacebook.Location = New System.Drawing.Point(40, 37)
        Me.btnFacebook.Name = "btnFacebook"
        Me.btnFacebook.Size = New System.Drawing.Size(32, 32)
        Me.btnFacebook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnFacebook.TabIndex = 14
        Me.btnFacebook.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCancel.IsAutoSize = True
        Me.btnCancel.isEnabled = True
        Me.btnCancel.Location = New System.Drawing.Point(127, 77)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Title = "Cancel"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 40
        '
        'Ctl_message_window1
        '
        Me.Ctl_message_window1.BackColor = System.Drawing.Color.Maroon
        Me.Ctl_message_window1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ctl_message_window1.Form = Me
        Me.Ctl_message_window1.Location = New System.Drawing.Point(0, 0)
        Me.Ctl_message_window1.MyBorderWidth = 1
        Me.Ctl_message_window1.MycolorBackground = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_message_window1.MycolorBorder = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Ctl_message_window1.MycornerRadius = 5
        Me.Ctl_message_window1.MycurveHeight = 30
        Me.Ctl_message_window1.MycurveWidth = 20
        Me.Ctl_message_window1.Myorientation = EpisodeDownloader.Orientation.Bottom
        Me.Ctl_message_window1.MyrightSpace = 30
        Me.Ctl_message_window1.Name = "Ctl_message_window1"
        Me.Ctl_message_window1.Size = New System.Drawing.Size(213, 142)
        Me.Ctl_message_window1.TabIndex = 0
        '
        'frmShareIt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(213, 142)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.Ctl_message_window1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmShareIt"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Share it"
        Me.TransparencyKey = System.Drawing.Color.Maroon
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        CType(Me.btnMyspace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelicious, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStumbleupon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnReddit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTwitter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFacebook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ctl_message_window1 As EpisodeDownloader.ctl_message_window
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents picShare As System.Windows.Forms.PictureBox
    Friend WithEvents lblTtile As System.Windows.Forms.Label
    Friend WithEvents btnCancel As EpisodeDownloader.ctl_button
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents btnFacebook As System.Windows.Forms.PictureBox
    Friend WithEvents btnStumbleupon As System.Windows.Forms.PictureBox
    Friend WithEvents btnReddit As System.Windows.Forms.PictureBox
    Friend WithEvents btnTwitter As System.Windows.Forms.PictureBox
    Friend WithEvents btnDelicious As System.Windows.Forms.PictureBox
    Friend WithEvents btnMyspace As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
