<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmyMsgboxYesNo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.lblContent = New System.Windows.Forms.Label()
        Me.PicStatus = New System.Windows.Forms.PictureBox()
        Me.MyCheckbox1 = New EpisodeDownloader.myCheckbox()
        Me.MyForm1 = New EpisodeDownloader.myForm()
        Me.btnNo = New EpisodeDownloader.UC_Button()
        Me.btnYes = New EpisodeDownloader.UC_Button()
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblContent
        '
        Me.lblContent.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.lblContent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblContent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lblContent.Location = New System.Drawing.Point(106, 74)
        Me.lblContent.Name = "lblContent"
        Me.lblContent.Size = New System.Drawing.Size(302, 50)
        Me.lblContent.TabIndex = 2
        Me.lblContent.Text = "Label1"
        '
        'PicStatus
        '
        Me.PicStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.PicStatus.Image = My.Resources.Resources.MsgQuestion
        Me.PicStatus.Location = New System.Drawing.Point(30, 64)
        Me.PicStatus.Name = "PicStatus"
        Me.PicStatus.Size = New System.Drawing.Size(48, 48)
        Me.PicStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicStatus.TabIndex = 1
        Me.PicStatus.TabStop = False
        '
        'MyCheckbox1
        '
        Me.MyCheckbox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.MyCheckbox1.Checked = False
        Me.MyCheckbox1.Location = New System.Drawing.Point(12, 156)
        Me.MyCheckbox1.Name = "MyCheckbox1"
        Me.MyCheckbox1.Size = New System.Drawing.Size(145, 17)
        Me.MyCheckbox1.TabIndex = 121
        Me.MyCheckbox1.Title = "Don't ask me again"
        '
        'MyForm1
        '
        Me.MyForm1.BackColor = System.Drawing.Color.Black
        Me.MyForm1.CanClose = True
        Me.MyForm1.Disposed = False
        Me.MyForm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyForm1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.MyForm1.Location = New System.Drawing.Point(0, 0)
        Me.MyForm1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyForm1.MoveForm = Me
        Me.MyForm1.Name = "MyForm1"
        Me.MyForm1.Size = New System.Drawing.Size(435, 187)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Confirmation"
        '
        'btnNo
        '
        Me.btnNo.BackColor = System.Drawing.Color.Black
        Me.btnNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.Location = New System.Drawing.Point(338, 151)
        Me.btnNo.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(85, 24)
        Me.btnNo.TabIndex = 134
        Me.btnNo.Title = "No"
        '
        'btnYes
        '
        Me.btnYes.BackColor = System.Drawing.Color.Black
        Me.btnYes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.Location = New System.Drawing.Point(247, 151)
        Me.btnYes.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(85, 24)
        Me.btnYes.TabIndex = 133
        Me.btnYes.Title = "Yes"
        '
        'frmmyMsgboxYesNo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(435, 187)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.MyCheckbox1)
        Me.Controls.Add(Me.lblContent)
        Me.Controls.Add(Me.PicStatus)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmmyMsgboxYesNo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmTrim"
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyForm1 As EpisodeDownloader.myForm
    Friend WithEvents PicStatus As System.Windows.Forms.PictureBox
    Friend WithEvents lblContent As System.Windows.Forms.Label
    Friend WithEvents MyCheckbox1 As EpisodeDownloader.myCheckbox
    Friend WithEvents btnNo As EpisodeDownloader.UC_Button
    Friend WithEvents btnYes As EpisodeDownloader.UC_Button
End Class
