<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_share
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.picMySpace = New System.Windows.Forms.PictureBox()
        Me.picLinkedIn = New System.Windows.Forms.PictureBox()
        Me.picFacebook = New System.Windows.Forms.PictureBox()
        Me.picTwitter = New System.Windows.Forms.PictureBox()
        Me.picGooglePlus = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        CType(Me.picMySpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLinkedIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFacebook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTwitter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGooglePlus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 300
        Me.ToolTip1.ReshowDelay = 100
        '
        'TimerUpdate
        '
        Me.TimerUpdate.Interval = 1800000
        '
        'picMySpace
        '
        Me.picMySpace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMySpace.Image = My.Resources.Resources.share_myspace_32
        Me.picMySpace.Location = New System.Drawing.Point(102, 2)
        Me.picMySpace.Name = "picMySpace"
        Me.picMySpace.Size = New System.Drawing.Size(20, 20)
        Me.picMySpace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picMySpace.TabIndex = 9
        Me.picMySpace.TabStop = False
        '
        'picLinkedIn
        '
        Me.picLinkedIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picLinkedIn.Image = My.Resources.Resources.share_linkin_32
        Me.picLinkedIn.Location = New System.Drawing.Point(77, 2)
        Me.picLinkedIn.Name = "picLinkedIn"
        Me.picLinkedIn.Size = New System.Drawing.Size(20, 20)
        Me.picLinkedIn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLinkedIn.TabIndex = 8
        Me.picLinkedIn.TabStop = False
        '
        'picFacebook
        '
        Me.picFacebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFacebook.Image = My.Resources.Resources.share_facebook_32
        Me.picFacebook.Location = New System.Drawing.Point(52, 2)
        Me.picFacebook.Name = "picFacebook"
        Me.picFacebook.Size = New System.Drawing.Size(20, 20)
        Me.picFacebook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFacebook.TabIndex = 7
        Me.picFacebook.TabStop = False
        '
        'picTwitter
        '
        Me.picTwitter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTwitter.Image = My.Resources.Resources.share_twitter_32
        Me.picTwitter.Location = New System.Drawing.Point(27, 2)
        Me.picTwitter.Name = "picTwitter"
        Me.picTwitter.Size = New System.Drawing.Size(20, 20)
        Me.picTwitter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTwitter.TabIndex = 6
        Me.picTwitter.TabStop = False
        '
        'picGooglePlus
        '
        Me.picGooglePlus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGooglePlus.Image = My.Resources.Resources.share_google_plus_32
        Me.picGooglePlus.Location = New System.Drawing.Point(2, 2)
        Me.picGooglePlus.Name = "picGooglePlus"
        Me.picGooglePlus.Size = New System.Drawing.Size(20, 20)
        Me.picGooglePlus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picGooglePlus.TabIndex = 2
        Me.picGooglePlus.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.share_delete_normal
        Me.btnClose.Location = New System.Drawing.Point(128, 11)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(12, 12)
        Me.btnClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnClose.TabIndex = 10
        Me.btnClose.TabStop = False
        '
        'ctl_share
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picMySpace)
        Me.Controls.Add(Me.picLinkedIn)
        Me.Controls.Add(Me.picFacebook)
        Me.Controls.Add(Me.picTwitter)
        Me.Controls.Add(Me.picGooglePlus)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctl_share"
        Me.Size = New System.Drawing.Size(144, 24)
        CType(Me.picMySpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLinkedIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFacebook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTwitter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGooglePlus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picGooglePlus As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerUpdate As System.Windows.Forms.Timer
    Friend WithEvents picTwitter As System.Windows.Forms.PictureBox
    Friend WithEvents picFacebook As System.Windows.Forms.PictureBox
    Friend WithEvents picLinkedIn As System.Windows.Forms.PictureBox
    Friend WithEvents picMySpace As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox

End Class
