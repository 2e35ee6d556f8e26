<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_numeric_up_down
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
        Me.btnUp = New System.Windows.Forms.PictureBox()
        Me.btnDown = New System.Windows.Forms.PictureBox()
        Me.txtNum = New System.Windows.Forms.TextBox()
        CType(Me.btnUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnUp
        '
        Me.btnUp.Image = My.Resources.Resources.updown_up1
        Me.btnUp.Location = New System.Drawing.Point(48, 1)
        Me.btnUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(17, 10)
        Me.btnUp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnUp.TabIndex = 0
        Me.btnUp.TabStop = False
        '
        'btnDown
        '
        Me.btnDown.Image = My.Resources.Resources.updown_down1
        Me.btnDown.Location = New System.Drawing.Point(48, 12)
        Me.btnDown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(17, 10)
        Me.btnDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnDown.TabIndex = 1
        Me.btnDown.TabStop = False
        '
        'txtNum
        '
        Me.txtNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.txtNum.Location = New System.Drawing.Point(5, 5)
        Me.txtNum.MaxLength = 6
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(38, 13)
        Me.txtNum.TabIndex = 2
        Me.txtNum.Text = "1024"
        Me.txtNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctl_numeric_up_down
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.NumericUpDown_bg
        Me.Controls.Add(Me.txtNum)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ctl_numeric_up_down"
        Me.Size = New System.Drawing.Size(66, 23)
        CType(Me.btnUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUp As System.Windows.Forms.PictureBox
    Friend WithEvents btnDown As System.Windows.Forms.PictureBox
    Friend WithEvents txtNum As System.Windows.Forms.TextBox

End Class
