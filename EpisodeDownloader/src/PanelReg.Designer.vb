<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelReg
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
        Me.PanelUnreg = New System.Windows.Forms.Panel()
        Me.txtLicense = New ctl_textbox()
        Me.txtEmail = New ctl_textbox()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lblEmal = New System.Windows.Forms.Label()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.Ctl_panel1 = New ctl_panel()
        Me.llChangeLicenseCode = New System.Windows.Forms.LinkLabel()
        Me.llsupportEmail = New System.Windows.Forms.LinkLabel()
        Me.lblTechnicalSupport = New System.Windows.Forms.Label()
        Me.lblRegDesc = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PanelRegistered = New System.Windows.Forms.Panel()
        Me.lblThankYou = New System.Windows.Forms.Label()
        Me.ctl_panel_registered = New ctl_panel()
        Me.btnOrder = New ctl_button()
        Me.btnReg = New ctl_button()
        Me.p = New System.Windows.Forms.Panel()
        Me.PanelUnreg.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRegistered.SuspendLayout()
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelUnreg
        '
        Me.PanelUnreg.Controls.Add(Me.txtLicense)
        Me.PanelUnreg.Controls.Add(Me.txtEmail)
        Me.PanelUnreg.Controls.Add(Me.lblNote)
        Me.PanelUnreg.Controls.Add(Me.lblEmal)
        Me.PanelUnreg.Controls.Add(Me.lblCode)
        Me.PanelUnreg.Controls.Add(Me.Ctl_panel1)
        Me.PanelUnreg.Location = New System.Drawing.Point(16, 133)
        Me.PanelUnreg.Name = "PanelUnreg"
        Me.PanelUnreg.Size = New System.Drawing.Size(588, 152)
        Me.PanelUnreg.TabIndex = 27
        '
        'txtLicense
        '
        Me.txtLicense.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtLicense.Content = ""
        Me.txtLicense.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicense.isReadOnly = False
        Me.txtLicense.Location = New System.Drawing.Point(24, 103)
        Me.txtLicense.MaxLength = 32767
        Me.txtLicense.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtLicense.Multiline = False
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.ShowBorder = True
        Me.txtLicense.Size = New System.Drawing.Size(538, 24)
        Me.txtLicense.TabIndex = 139
        Me.txtLicense.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtEmail.Content = ""
        Me.txtEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.isReadOnly = False
        Me.txtEmail.Location = New System.Drawing.Point(24, 55)
        Me.txtEmail.MaxLength = 32767
        Me.txtEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtEmail.Multiline = False
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ShowBorder = True
        Me.txtEmail.Size = New System.Drawing.Size(538, 24)
        Me.txtEmail.TabIndex = 138
        Me.txtEmail.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lblNote.Location = New System.Drawing.Point(17, 3)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(222, 13)
        Me.lblNote.TabIndex = 18
        Me.lblNote.Text = "Note: E-mail address is case-sensitive."
        '
        'lblEmal
        '
        Me.lblEmal.AutoSize = True
        Me.lblEmal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblEmal.Location = New System.Drawing.Point(12, 34)
        Me.lblEmal.Name = "lblEmal"
        Me.lblEmal.Size = New System.Drawing.Size(94, 13)
        Me.lblEmal.TabIndex = 10
        Me.lblEmal.Text = "1. E-mail Address:"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblCode.Location = New System.Drawing.Point(12, 83)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(110, 13)
        Me.lblCode.TabIndex = 16
        Me.lblCode.Text = "2. Registration Code:"
        '
        'Ctl_panel1
        '
        Me.Ctl_panel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel1.Location = New System.Drawing.Point(1, 10)
        Me.Ctl_panel1.Name = "Ctl_panel1"
        Me.Ctl_panel1.Size = New System.Drawing.Size(586, 140)
        Me.Ctl_panel1.TabIndex = 34
        '
        'llChangeLicenseCode
        '
        Me.llChangeLicenseCode.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llChangeLicenseCode.AutoSize = True
        Me.llChangeLicenseCode.LinkColor = System.Drawing.Color.Silver
        Me.llChangeLicenseCode.Location = New System.Drawing.Point(481, 66)
        Me.llChangeLicenseCode.Name = "llChangeLicenseCode"
        Me.llChangeLicenseCode.Size = New System.Drawing.Size(105, 13)
        Me.llChangeLicenseCode.TabIndex = 5
        Me.llChangeLicenseCode.TabStop = True
        Me.llChangeLicenseCode.Text = "Change license code"
        '
        'llsupportEmail
        '
        Me.llsupportEmail.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llsupportEmail.AutoSize = True
        Me.llsupportEmail.LinkColor = System.Drawing.Color.Silver
        Me.llsupportEmail.Location = New System.Drawing.Point(155, 66)
        Me.llsupportEmail.Name = "llsupportEmail"
        Me.llsupportEmail.Size = New System.Drawing.Size(132, 13)
        Me.llsupportEmail.TabIndex = 4
        Me.llsupportEmail.TabStop = True
        Me.llsupportEmail.Text = "support@vendor.example"
        '
        'lblTechnicalSupport
        '
        Me.lblTechnicalSupport.AutoEllipsis = True
        Me.lblTechnicalSupport.AutoSize = True
        Me.lblTechnicalSupport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblTechnicalSupport.Location = New System.Drawing.Point(50, 66)
        Me.lblTechnicalSupport.Name = "lblTechnicalSupport"
        Me.lblTechnicalSupport.Size = New System.Drawing.Size(95, 13)
        Me.lblTechnicalSupport.TabIndex = 2
        Me.lblTechnicalSupport.Text = "Technical support:"
        '
        'lblRegDesc
        '
        Me.lblRegDesc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblRegDesc.Location = New System.Drawing.Point(50, 11)
        Me.lblRegDesc.Name = "lblRegDesc"
        Me.lblRegDesc.Size = New System.Drawing.Size(549, 48)
        Me.lblRegDesc.TabIndex = 0
        Me.lblRegDesc.Text = "Registration can enable you to use full function of the software and keep you inf" & _
            "ormed about upgrades, new information of our products."
        '
        'lblEmail
        '
        Me.lblEmail.AutoEllipsis = True
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEmail.Location = New System.Drawing.Point(146, 52)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(102, 13)
        Me.lblEmail.TabIndex = 8
        Me.lblEmail.Text = "user@mail.example"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.register
        Me.PictureBox3.Location = New System.Drawing.Point(9, 11)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 33
        Me.PictureBox3.TabStop = False
        '
        'PanelRegistered
        '
        Me.PanelRegistered.Controls.Add(Me.lblEmail)
        Me.PanelRegistered.Controls.Add(Me.lblThankYou)
        Me.PanelRegistered.Controls.Add(Me.ctl_panel_registered)
        Me.PanelRegistered.Location = New System.Drawing.Point(16, 330)
        Me.PanelRegistered.Name = "PanelRegistered"
        Me.PanelRegistered.Size = New System.Drawing.Size(588, 152)
        Me.PanelRegistered.TabIndex = 34
        Me.PanelRegistered.Visible = False
        '
        'lblThankYou
        '
        Me.lblThankYou.AutoSize = True
        Me.lblThankYou.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblThankYou.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lblThankYou.Location = New System.Drawing.Point(17, 3)
        Me.lblThankYou.Name = "lblThankYou"
        Me.lblThankYou.Size = New System.Drawing.Size(155, 13)
        Me.lblThankYou.TabIndex = 18
        Me.lblThankYou.Text = "Thank you for registration"
        '
        'ctl_panel_registered
        '
        Me.ctl_panel_registered.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ctl_panel_registered.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctl_panel_registered.Location = New System.Drawing.Point(1, 10)
        Me.ctl_panel_registered.Name = "ctl_panel_registered"
        Me.ctl_panel_registered.Size = New System.Drawing.Size(586, 140)
        Me.ctl_panel_registered.TabIndex = 34
        '
        'btnOrder
        '
        Me.btnOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOrder.IsAutoSize = True
        Me.btnOrder.isEnabled = True
        Me.btnOrder.Location = New System.Drawing.Point(518, 290)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(85, 27)
        Me.btnOrder.TabIndex = 32
        Me.btnOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOrder.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrder.Title = "Order Now"
        '
        'btnReg
        '
        Me.btnReg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnReg.IsAutoSize = True
        Me.btnReg.isEnabled = True
        Me.btnReg.Location = New System.Drawing.Point(437, 290)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(75, 27)
        Me.btnReg.TabIndex = 31
        Me.btnReg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnReg.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReg.Title = "Register"
        '
        'p
        '
        Me.p.Controls.Add(Me.btnReg)
        Me.p.Controls.Add(Me.btnOrder)
        Me.p.Controls.Add(Me.PanelRegistered)
        Me.p.Controls.Add(Me.PictureBox3)
        Me.p.Controls.Add(Me.PanelUnreg)
        Me.p.Controls.Add(Me.llChangeLicenseCode)
        Me.p.Controls.Add(Me.llsupportEmail)
        Me.p.Controls.Add(Me.lblTechnicalSupport)
        Me.p.Controls.Add(Me.lblRegDesc)
        Me.p.Location = New System.Drawing.Point(41, 55)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(623, 328)
        Me.p.TabIndex = 35
        '
        'PanelReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.p)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelReg"
        Me.Size = New System.Drawing.Size(710, 511)
        Me.PanelUnreg.ResumeLayout(False)
        Me.PanelUnreg.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRegistered.ResumeLayout(False)
        Me.PanelRegistered.PerformLayout()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelUnreg As System.Windows.Forms.Panel
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblEmal As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents llChangeLicenseCode As System.Windows.Forms.LinkLabel
    Friend WithEvents llsupportEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lblTechnicalSupport As System.Windows.Forms.Label
    Friend WithEvents lblRegDesc As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents btnReg As ctl_button
    Friend WithEvents btnOrder As ctl_button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents txtLicense As ctl_textbox
    Friend WithEvents txtEmail As ctl_textbox
    Friend WithEvents Ctl_panel1 As ctl_panel
    Friend WithEvents PanelRegistered As System.Windows.Forms.Panel
    Friend WithEvents lblThankYou As System.Windows.Forms.Label
    Friend WithEvents ctl_panel_registered As ctl_panel
    Friend WithEvents p As System.Windows.Forms.Panel

End Class
