<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myProgressBarConvert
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
        Me.PFore = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'PFore
        '
        Me.PFore.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PFore.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(4, Byte), Integer))
        Me.PFore.ForeColor = System.Drawing.Color.Lime
        Me.PFore.Location = New System.Drawing.Point(1, 2)
        Me.PFore.Margin = New System.Windows.Forms.Padding(0)
        Me.PFore.Name = "PFore"
        Me.PFore.Size = New System.Drawing.Size(50, 11)
        Me.PFore.TabIndex = 0
        '
        'myProgressBarConvert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImage = My.Resources.Resources.ConvertProgressBar
        Me.Controls.Add(Me.PFore)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "myProgressBarConvert"
        Me.Size = New System.Drawing.Size(331, 14)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PFore As System.Windows.Forms.Panel


End Class
