<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myProfileRight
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
        Me.Panel_Right = New System.Windows.Forms.Panel()
        Me.UC_Scrollbar1 = New UC_Scrollbar()
        Me.Panel_Right_Main = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel_Right.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Right
        '
        Me.Panel_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Panel_Right.Controls.Add(Me.UC_Scrollbar1)
        Me.Panel_Right.Controls.Add(Me.Panel_Right_Main)
        Me.Panel_Right.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Right.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Right.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel_Right.Name = "Panel_Right"
        Me.Panel_Right.Size = New System.Drawing.Size(315, 314)
        Me.Panel_Right.TabIndex = 2
        '
        'UC_Scrollbar1
        '
        Me.UC_Scrollbar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UC_Scrollbar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.UC_Scrollbar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UC_Scrollbar1.LargeChange = 50
        Me.UC_Scrollbar1.Location = New System.Drawing.Point(301, 0)
        Me.UC_Scrollbar1.Maximum = 100
        Me.UC_Scrollbar1.Minimum = 0
        Me.UC_Scrollbar1.Name = "UC_Scrollbar1"
        Me.UC_Scrollbar1.Size = New System.Drawing.Size(22, 316)
        Me.UC_Scrollbar1.TabIndex = 1
        Me.UC_Scrollbar1.Value = 0
        '
        'Panel_Right_Main
        '
        Me.Panel_Right_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Right_Main.AutoScroll = True
        Me.Panel_Right_Main.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Panel_Right_Main.Location = New System.Drawing.Point(1, 1)
        Me.Panel_Right_Main.Name = "Panel_Right_Main"
        Me.Panel_Right_Main.Size = New System.Drawing.Size(320, 312)
        Me.Panel_Right_Main.TabIndex = 0
        '
        'myProfileRight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(12, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.Controls.Add(Me.Panel_Right)
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "myProfileRight"
        Me.Size = New System.Drawing.Size(315, 314)
        Me.Panel_Right.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Right As System.Windows.Forms.Panel
    Friend WithEvents UC_Scrollbar1 As UC_Scrollbar
    Friend WithEvents Panel_Right_Main As System.Windows.Forms.FlowLayoutPanel

End Class
