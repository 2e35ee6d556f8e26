<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myMsgboxOkOnly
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
        Me.MyForm1 = New EpisodeDownloader.myForm
        Me.PicStatus = New System.Windows.Forms.PictureBox
        Me.lblContent = New System.Windows.Forms.Label
        Me.btnOK = New EpisodeDownloader.UC_Button
        Me.btnOrder = New EpisodeDownloader.UC_Button
        CType(Me.PicStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'PicStatus
        '
        Me.PicStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.PicStatus.Image = Global.EpisodeDownloader.My.Resources.Resources.MsgOKImage
        Me.PicStatus.Location = New System.Drawing.Point(30, 55)
        Me.PicStatus.Name = "PicStatus"
        Me.PicStatus.Size = New System.Drawing.Size(48, 48)
        Me.PicStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicStatus.TabIndex = 1
        Me.PicStatus.TabStop = False
        '
        'lblContent
        '
        Me.lblContent.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.lblContent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblContent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lblContent.Location = New System.Drawing.Point(106, 69)
        Me.lblContent.Name = "lblContent"
        Me.lblContent.Size = New System.Drawing.Size(302, 55)
        Me.lblContent.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Black
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(325, 150)
        Me.btnOK.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(85, 27)
        Me.btnOK.TabIndex = 119
        Me.btnOK.Title = "OK"
        '
        'btnOrder
        '
        Me.btnOrder.BackColor = System.Drawing.Color.Black
        Me.btnOrder.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrder.Location = New System.Drawing.Point(226, 150)
        Me.btnOrder.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Size = New System.Drawing.Size(93, 27)
        Me.btnOrder.TabIndex = 120
        Me.btnOrder.Title = "Order Now"
        '
        'myMsgboxOkOnly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 187)
        Me.Controls.Add(Me.btnOrder)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblContent)
        Me.Controls.Add(Me.PicStatus)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "myMsgboxOkOnly"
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
    Friend WithEvents btnOK As EpisodeDownloader.UC_Button
    Friend WithEvents btnOrder As EpisodeDownloader.UC_Button
End Class
