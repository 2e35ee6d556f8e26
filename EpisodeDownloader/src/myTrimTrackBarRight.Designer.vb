<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myTrimTrackbarRight
    Inherits System.Windows.Forms.UserControl

    'myTrimTrackbarRight overrides dispose to clean up the component list.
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
        Me.picRed = New System.Windows.Forms.PictureBox()
        Me.pFore = New System.Windows.Forms.PictureBox()
        Me.PBG = New System.Windows.Forms.PictureBox()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picRed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 300
        '
        'picRed
        '
        Me.picRed.Image = My.Resources.Resources.trimsettingbg1
        Me.picRed.Location = New System.Drawing.Point(129, 3)
        Me.picRed.Name = "picRed"
        Me.picRed.Size = New System.Drawing.Size(130, 3)
        Me.picRed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picRed.TabIndex = 12
        Me.picRed.TabStop = False
        '
        'pFore
        '
        Me.pFore.BackgroundImage = My.Resources.Resources.huakuai1
        Me.pFore.Image = My.Resources.Resources.huakuai1
        Me.pFore.Location = New System.Drawing.Point(116, 0)
        Me.pFore.Name = "pFore"
        Me.pFore.Size = New System.Drawing.Size(14, 9)
        Me.pFore.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pFore.TabIndex = 10
        Me.pFore.TabStop = False
        '
        'PBG
        '
        Me.PBG.Image = My.Resources.Resources.trimsettingbg
        Me.PBG.Location = New System.Drawing.Point(0, 2)
        Me.PBG.Name = "PBG"
        Me.PBG.Size = New System.Drawing.Size(132, 5)
        Me.PBG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PBG.TabIndex = 11
        Me.PBG.TabStop = False
        '
        'myTrimTrackbarRight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pFore)
        Me.Controls.Add(Me.picRed)
        Me.Controls.Add(Me.PBG)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "myTrimTrackbarRight"
        Me.Size = New System.Drawing.Size(130, 9)
        CType(Me.picRed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pFore As System.Windows.Forms.PictureBox
    Friend WithEvents PBG As System.Windows.Forms.PictureBox
    Friend WithEvents picRed As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip

End Class
