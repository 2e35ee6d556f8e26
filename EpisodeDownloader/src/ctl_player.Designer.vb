<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_player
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctl_player))
        Me.PanelPlayerBG = New System.Windows.Forms.Panel
        Me.lblMusicTitle = New System.Windows.Forms.Label
        Me.picOnlyAudio = New System.Windows.Forms.PictureBox
        Me.picMove = New System.Windows.Forms.PictureBox
        Me.picBottom = New System.Windows.Forms.PictureBox
        Me.picTop = New System.Windows.Forms.PictureBox
        Me.picRight = New System.Windows.Forms.PictureBox
        Me.picLeft = New System.Windows.Forms.PictureBox
        Me.picPlayer = New System.Windows.Forms.PictureBox
        Me.TimerPlay = New System.Windows.Forms.Timer(Me.components)
        Me.PanelPlayerBG.SuspendLayout()
        CType(Me.picOnlyAudio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelPlayerBG
        '
        Me.PanelPlayerBG.BackColor = System.Drawing.Color.Black
        Me.PanelPlayerBG.Controls.Add(Me.lblMusicTitle)
        Me.PanelPlayerBG.Controls.Add(Me.picOnlyAudio)
        Me.PanelPlayerBG.Controls.Add(Me.picMove)
        Me.PanelPlayerBG.Controls.Add(Me.picBottom)
        Me.PanelPlayerBG.Controls.Add(Me.picTop)
        Me.PanelPlayerBG.Controls.Add(Me.picRight)
        Me.PanelPlayerBG.Controls.Add(Me.picLeft)
        Me.PanelPlayerBG.Controls.Add(Me.picPlayer)
        Me.PanelPlayerBG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPlayerBG.Location = New System.Drawing.Point(0, 0)
        Me.PanelPlayerBG.Name = "PanelPlayerBG"
        Me.PanelPlayerBG.Size = New System.Drawing.Size(677, 412)
        Me.PanelPlayerBG.TabIndex = 7
        '
        'lblMusicTitle
        '
        Me.lblMusicTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMusicTitle.AutoEllipsis = True
        Me.lblMusicTitle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMusicTitle.ForeColor = System.Drawing.Color.White
        Me.lblMusicTitle.Location = New System.Drawing.Point(3, 238)
        Me.lblMusicTitle.Name = "lblMusicTitle"
        Me.lblMusicTitle.Size = New System.Drawing.Size(659, 23)
        Me.lblMusicTitle.TabIndex = 8
        Me.lblMusicTitle.Text = "As long as you love me.mp3"
        Me.lblMusicTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMusicTitle.Visible = False
        '
        'picOnlyAudio
        '
        Me.picOnlyAudio.Image = CType(resources.GetObject("picOnlyAudio.Image"), System.Drawing.Image)
        Me.picOnlyAudio.Location = New System.Drawing.Point(310, 203)
        Me.picOnlyAudio.Name = "picOnlyAudio"
        Me.picOnlyAudio.Size = New System.Drawing.Size(32, 32)
        Me.picOnlyAudio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picOnlyAudio.TabIndex = 7
        Me.picOnlyAudio.TabStop = False
        Me.picOnlyAudio.Visible = False
        '
        'picMove
        '
        Me.picMove.BackColor = System.Drawing.Color.White
        Me.picMove.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.picMove.Image = My.Resources.Resources.move
        Me.picMove.Location = New System.Drawing.Point(310, 140)
        Me.picMove.Name = "picMove"
        Me.picMove.Size = New System.Drawing.Size(32, 32)
        Me.picMove.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMove.TabIndex = 6
        Me.picMove.TabStop = False
        '
        'picBottom
        '
        Me.picBottom.BackColor = System.Drawing.Color.Red
        Me.picBottom.Location = New System.Drawing.Point(176, 381)
        Me.picBottom.Name = "picBottom"
        Me.picBottom.Size = New System.Drawing.Size(303, 3)
        Me.picBottom.TabIndex = 5
        Me.picBottom.TabStop = False
        '
        'picTop
        '
        Me.picTop.BackColor = System.Drawing.Color.Red
        Me.picTop.Location = New System.Drawing.Point(204, 3)
        Me.picTop.Name = "picTop"
        Me.picTop.Size = New System.Drawing.Size(303, 3)
        Me.picTop.TabIndex = 4
        Me.picTop.TabStop = False
        '
        'picRight
        '
        Me.picRight.BackColor = System.Drawing.Color.Red
        Me.picRight.Location = New System.Drawing.Point(642, 93)
        Me.picRight.Name = "picRight"
        Me.picRight.Size = New System.Drawing.Size(3, 194)
        Me.picRight.TabIndex = 3
        Me.picRight.TabStop = False
        '
        'picLeft
        '
        Me.picLeft.BackColor = System.Drawing.Color.Red
        Me.picLeft.Location = New System.Drawing.Point(55, 93)
        Me.picLeft.Name = "picLeft"
        Me.picLeft.Size = New System.Drawing.Size(3, 194)
        Me.picLeft.TabIndex = 2
        Me.picLeft.TabStop = False
        '
        'picPlayer
        '
        Me.picPlayer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPlayer.BackColor = System.Drawing.Color.Black
        Me.picPlayer.Location = New System.Drawing.Point(70, 19)
        Me.picPlayer.Name = "picPlayer"
        Me.picPlayer.Size = New System.Drawing.Size(555, 356)
        Me.picPlayer.TabIndex = 0
        Me.picPlayer.TabStop = False
        '
        'TimerPlay
        '
        Me.TimerPlay.Interval = 1000
        '
        'ctl_player
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelPlayerBG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctl_player"
        Me.Size = New System.Drawing.Size(677, 412)
        Me.PanelPlayerBG.ResumeLayout(False)
        Me.PanelPlayerBG.PerformLayout()
        CType(Me.picOnlyAudio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelPlayerBG As System.Windows.Forms.Panel
    Friend WithEvents picMove As System.Windows.Forms.PictureBox
    Friend WithEvents picBottom As System.Windows.Forms.PictureBox
    Friend WithEvents picTop As System.Windows.Forms.PictureBox
    Friend WithEvents picRight As System.Windows.Forms.PictureBox
    Friend WithEvents picLeft As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents picOnlyAudio As System.Windows.Forms.PictureBox
    Friend WithEvents lblMusicTitle As System.Windows.Forms.Label
    Friend WithEvents TimerPlay As System.Windows.Forms.Timer

End Class
