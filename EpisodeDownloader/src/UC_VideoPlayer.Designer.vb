<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_VideoPlayer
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
        Me.PanelBG = New System.Windows.Forms.Panel
        Me.PanelPlayer = New System.Windows.Forms.Panel
        Me.UC_ResizeControl_Crop = New EpisodeDownloader.UC_ResizeControl
        Me.picAudioType = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelBG.SuspendLayout()
        Me.PanelPlayer.SuspendLayout()
        CType(Me.picAudioType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBG
        '
        Me.PanelBG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBG.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.PanelBG.Controls.Add(Me.PanelPlayer)
        Me.PanelBG.Location = New System.Drawing.Point(1, 1)
        Me.PanelBG.Name = "PanelBG"
        Me.PanelBG.Size = New System.Drawing.Size(425, 294)
        Me.PanelBG.TabIndex = 0
        '
        'PanelPlayer
        '
        Me.PanelPlayer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPlayer.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.PanelPlayer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelPlayer.Controls.Add(Me.UC_ResizeControl_Crop)
        Me.PanelPlayer.Controls.Add(Me.picAudioType)
        Me.PanelPlayer.Location = New System.Drawing.Point(28, 28)
        Me.PanelPlayer.Name = "PanelPlayer"
        Me.PanelPlayer.Size = New System.Drawing.Size(370, 226)
        Me.PanelPlayer.TabIndex = 0
        '
        'UC_ResizeControl_Crop
        '
        Me.UC_ResizeControl_Crop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UC_ResizeControl_Crop.BackColor = System.Drawing.Color.Transparent
        Me.UC_ResizeControl_Crop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UC_ResizeControl_Crop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.UC_ResizeControl_Crop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UC_ResizeControl_Crop.Location = New System.Drawing.Point(27, 27)
        Me.UC_ResizeControl_Crop.MinimumSize = New System.Drawing.Size(20, 20)
        Me.UC_ResizeControl_Crop.Name = "UC_ResizeControl_Crop"
        Me.UC_ResizeControl_Crop.ParentPanel = Me.PanelPlayer
        Me.UC_ResizeControl_Crop.Size = New System.Drawing.Size(314, 165)
        Me.UC_ResizeControl_Crop.SquareColor = System.Drawing.Color.Red
        Me.UC_ResizeControl_Crop.SquareSize = New System.Drawing.Size(5, 5)
        Me.UC_ResizeControl_Crop.TabIndex = 0
        '
        'picAudioType
        '
        Me.picAudioType.Location = New System.Drawing.Point(0, 0)
        Me.picAudioType.Name = "picAudioType"
        Me.picAudioType.Size = New System.Drawing.Size(100, 50)
        Me.picAudioType.TabIndex = 1
        Me.picAudioType.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'UC_VideoPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.Controls.Add(Me.PanelBG)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UC_VideoPlayer"
        Me.Size = New System.Drawing.Size(427, 296)
        Me.PanelBG.ResumeLayout(False)
        Me.PanelPlayer.ResumeLayout(False)
        CType(Me.picAudioType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBG As System.Windows.Forms.Panel
    Friend WithEvents PanelPlayer As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents picAudioType As System.Windows.Forms.PictureBox
    Friend WithEvents UC_ResizeControl_Crop As EpisodeDownloader.UC_ResizeControl

End Class
