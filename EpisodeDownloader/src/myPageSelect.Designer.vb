<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myPageSelect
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
        Me.btnPageSelect = New System.Windows.Forms.PictureBox()
        Me.CbbPage = New System.Windows.Forms.ComboBox()
        Me.txtNum = New System.Windows.Forms.TextBox()
        CType(Me.btnPageSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPageSelect
        '
        Me.btnPageSelect.Image = My.Resources.Resources.pageselect2
        Me.btnPageSelect.Location = New System.Drawing.Point(0, 0)
        Me.btnPageSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPageSelect.Name = "btnPageSelect"
        Me.btnPageSelect.Size = New System.Drawing.Size(57, 24)
        Me.btnPageSelect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnPageSelect.TabIndex = 25
        Me.btnPageSelect.TabStop = False
        '
        'CbbPage
        '
        Me.CbbPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.CbbPage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbbPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CbbPage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.CbbPage.FormattingEnabled = True
        Me.CbbPage.Location = New System.Drawing.Point(0, 2)
        Me.CbbPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CbbPage.Name = "CbbPage"
        Me.CbbPage.Size = New System.Drawing.Size(57, 22)
        Me.CbbPage.TabIndex = 26
        '
        'txtNum
        '
        Me.txtNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.txtNum.Location = New System.Drawing.Point(7, 5)
        Me.txtNum.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.ReadOnly = True
        Me.txtNum.Size = New System.Drawing.Size(30, 13)
        Me.txtNum.TabIndex = 27
        Me.txtNum.Text = "1"
        Me.txtNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'myPageSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.txtNum)
        Me.Controls.Add(Me.btnPageSelect)
        Me.Controls.Add(Me.CbbPage)
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "myPageSelect"
        Me.Size = New System.Drawing.Size(57, 24)
        CType(Me.btnPageSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPageSelect As System.Windows.Forms.PictureBox
    Friend WithEvents CbbPage As System.Windows.Forms.ComboBox
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
End Class
