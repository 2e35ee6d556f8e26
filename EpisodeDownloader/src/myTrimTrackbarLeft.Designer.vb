<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myTrimTrackbarLeft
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
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picRed = New System.Windows.Forms.PictureBox
        Me.pFore = New System.Windows.Forms.PictureBox
        Me.PBG = New System.Windows.Forms.PictureBox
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
        Me.picRed.Location = New System.Drawing.Point(-129, 3)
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
        Me.pFore.Location = New System.Drawing.Point(0, 0)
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
        'myTrimTrackbarLeft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pFore)
        Me.Controls.Add(Me.picRed)
        Me.Controls.Add(Me.PBG)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "myTrimTrackbarLeft"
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
