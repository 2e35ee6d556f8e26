<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mySource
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
        Me.btnList = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.customComboBox1 = New CustomComboBox.CustomComboBox()
        CType(Me.btnList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnList
        '
        Me.btnList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnList.Image = My.Resources.Resources.b
        Me.btnList.Location = New System.Drawing.Point(111, 0)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(17, 24)
        Me.btnList.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnList.TabIndex = 0
        Me.btnList.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(111, 24)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Source"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.UseCompatibleTextRendering = True
        '
        'customComboBox1
        '
        Me.customComboBox1.AllowResizeDropDown = False
        Me.customComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.customComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.customComboBox1.ControlSize = New System.Drawing.Size(320, 222)
        Me.customComboBox1.DropDownControl = Nothing
        Me.customComboBox1.DropSize = New System.Drawing.Size(0, 0)
        Me.customComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.customComboBox1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.customComboBox1.ForeColor = System.Drawing.Color.White
        Me.customComboBox1.FormattingEnabled = True
        Me.customComboBox1.Location = New System.Drawing.Point(0, 1)
        Me.customComboBox1.Name = "customComboBox1"
        Me.customComboBox1.Size = New System.Drawing.Size(127, 21)
        Me.customComboBox1.TabIndex = 115
        Me.customComboBox1.Text = "youtube.com"
        '
        'mySource
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.Controls.Add(Me.btnList)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.customComboBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "mySource"
        Me.Size = New System.Drawing.Size(128, 24)
        CType(Me.btnList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnList As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Private WithEvents customComboBox1 As CustomComboBox.CustomComboBox

End Class
