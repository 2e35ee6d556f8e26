<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myUpdate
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
        Me.components = New System.ComponentModel.Container()
        Me.llVer = New System.Windows.Forms.LinkLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.llReg = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'llVer
        '
        Me.llVer.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llVer.AutoEllipsis = True
        Me.llVer.BackColor = System.Drawing.Color.Transparent
        Me.llVer.Dock = System.Windows.Forms.DockStyle.Top
        Me.llVer.LinkColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.llVer.Location = New System.Drawing.Point(0, 0)
        Me.llVer.Name = "llVer"
        Me.llVer.Size = New System.Drawing.Size(242, 19)
        Me.llVer.TabIndex = 13
        Me.llVer.TabStop = True
        Me.llVer.Text = "V3.0.0 (Build 02/19/2012)"
        Me.llVer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 3000
        '
        'llReg
        '
        Me.llReg.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llReg.AutoEllipsis = True
        Me.llReg.BackColor = System.Drawing.Color.Transparent
        Me.llReg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.llReg.LinkColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.llReg.Location = New System.Drawing.Point(0, 21)
        Me.llReg.Name = "llReg"
        Me.llReg.Size = New System.Drawing.Size(242, 19)
        Me.llReg.TabIndex = 14
        Me.llReg.TabStop = True
        Me.llReg.Text = "Registered for email@email.com"
        Me.llReg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'myUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.llReg)
        Me.Controls.Add(Me.llVer)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "myUpdate"
        Me.Size = New System.Drawing.Size(242, 40)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents llVer As System.Windows.Forms.LinkLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents llReg As System.Windows.Forms.LinkLabel

End Class
