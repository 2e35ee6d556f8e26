<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Button
    Inherits System.Windows.Forms.UserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelBg = New System.Windows.Forms.Panel()
        Me.lblText = New System.Windows.Forms.Label()
        Me.PanelBg.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBg
        '
        Me.PanelBg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelBg.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.PanelBg.Controls.Add(Me.lblText)
        Me.PanelBg.Location = New System.Drawing.Point(1, 1)
        Me.PanelBg.Name = "PanelBg"
        Me.PanelBg.Size = New System.Drawing.Size(83, 25)
        Me.PanelBg.TabIndex = 0
        '
        'lblText
        '
        Me.lblText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblText.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.lblText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(144, Byte), Integer))
        Me.lblText.Location = New System.Drawing.Point(1, 1)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(81, 23)
        Me.lblText.TabIndex = 0
        Me.lblText.Text = "Button"
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UC_Button
        '
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.PanelBg)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UC_Button"
        Me.Size = New System.Drawing.Size(85, 27)
        Me.PanelBg.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBg As System.Windows.Forms.Panel
    Friend WithEvents lblText As System.Windows.Forms.Label

End Class
