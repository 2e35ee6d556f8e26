<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelTV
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
        Me.Panel_LiveTV = New System.Windows.Forms.FlowLayoutPanel
        Me.lblCat = New System.Windows.Forms.Label
        Me.cbLanguage = New ctl_combox
        Me.UC_Scrollbar1 = New UC_Scrollbar
        Me.ctl_line_top = New ctl_line
        Me.SuspendLayout()
        '
        'Panel_LiveTV
        '
        Me.Panel_LiveTV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_LiveTV.AutoScroll = True
        Me.Panel_LiveTV.Location = New System.Drawing.Point(7, 34)
        Me.Panel_LiveTV.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_LiveTV.Name = "Panel_LiveTV"
        Me.Panel_LiveTV.Size = New System.Drawing.Size(705, 488)
        Me.Panel_LiveTV.TabIndex = 31
        '
        'lblCat
        '
        Me.lblCat.AutoSize = True
        Me.lblCat.Location = New System.Drawing.Point(7, 7)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(46, 13)
        Me.lblCat.TabIndex = 1
        Me.lblCat.Text = "Catgory"
        '
        'cbLanguage
        '
        Me.cbLanguage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLanguage.Location = New System.Drawing.Point(57, 2)
        Me.cbLanguage.Name = "cbLanguage"
        Me.cbLanguage.SelectedIndex = -1
        Me.cbLanguage.Size = New System.Drawing.Size(249, 25)
        Me.cbLanguage.TabIndex = 2
        '
        'UC_Scrollbar1
        '
        Me.UC_Scrollbar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UC_Scrollbar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.UC_Scrollbar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UC_Scrollbar1.LargeChange = 50
        Me.UC_Scrollbar1.Location = New System.Drawing.Point(688, 33)
        Me.UC_Scrollbar1.Maximum = 100
        Me.UC_Scrollbar1.Minimum = 0
        Me.UC_Scrollbar1.Name = "UC_Scrollbar1"
        Me.UC_Scrollbar1.Size = New System.Drawing.Size(26, 489)
        Me.UC_Scrollbar1.TabIndex = 32
        Me.UC_Scrollbar1.Value = 0
        Me.UC_Scrollbar1.Visible = False
        '
        'ctl_line_top
        '
        Me.ctl_line_top.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctl_line_top.BackColor = System.Drawing.Color.Transparent
        Me.ctl_line_top.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctl_line_top.Location = New System.Drawing.Point(5, 28)
        Me.ctl_line_top.Name = "ctl_line_top"
        Me.ctl_line_top.Size = New System.Drawing.Size(700, 3)
        Me.ctl_line_top.TabIndex = 33
        '
        'PanelTV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.ctl_line_top)
        Me.Controls.Add(Me.cbLanguage)
        Me.Controls.Add(Me.lblCat)
        Me.Controls.Add(Me.UC_Scrollbar1)
        Me.Controls.Add(Me.Panel_LiveTV)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Name = "PanelTV"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents UC_Scrollbar1 As UC_Scrollbar
    Friend WithEvents Panel_LiveTV As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cbLanguage As ctl_combox
    Friend WithEvents lblCat As System.Windows.Forms.Label
    Friend WithEvents ctl_line_top As ctl_line
End Class
