<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYouTubeVideoQuality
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
        Me.btnOK = New EpisodeDownloader.UC_Button
        Me.btnClose = New EpisodeDownloader.UC_Button
        Me.ask = New EpisodeDownloader.myCheckbox
        Me.mp4 = New EpisodeDownloader.myCheckbox
        Me.flv = New EpisodeDownloader.myCheckbox
        Me.MyForm1 = New EpisodeDownloader.myForm
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.Black
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(239, 152)
        Me.btnOK.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 24)
        Me.btnOK.TabIndex = 136
        Me.btnOK.Title = "OK"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Black
        Me.btnClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(307, 152)
        Me.btnClose.myFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(67, 24)
        Me.btnClose.TabIndex = 135
        Me.btnClose.Title = "Cancel"
        '
        'ask
        '
        Me.ask.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ask.Checked = False
        Me.ask.Location = New System.Drawing.Point(12, 157)
        Me.ask.Name = "ask"
        Me.ask.Size = New System.Drawing.Size(210, 24)
        Me.ask.TabIndex = 134
        Me.ask.Title = "Don't ask me again."
        '
        'mp4
        '
        Me.mp4.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.mp4.Checked = False
        Me.mp4.Location = New System.Drawing.Point(39, 96)
        Me.mp4.Name = "mp4"
        Me.mp4.Size = New System.Drawing.Size(330, 21)
        Me.mp4.TabIndex = 132
        Me.mp4.Title = "Download HD(High Definition) video if available"
        '
        'flv
        '
        Me.flv.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.flv.Checked = True
        Me.flv.Location = New System.Drawing.Point(39, 68)
        Me.flv.Name = "flv"
        Me.flv.Size = New System.Drawing.Size(330, 21)
        Me.flv.TabIndex = 131
        Me.flv.Title = "Download Standard Quality Video (Default)"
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
        Me.MyForm1.Size = New System.Drawing.Size(386, 187)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "YouTube Video Quality Option"
        '
        'frmYouTubeVideoQuality
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(386, 187)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.ask)
        Me.Controls.Add(Me.mp4)
        Me.Controls.Add(Me.flv)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmYouTubeVideoQuality"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "YouTube Video Quality Option"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyForm1 As EpisodeDownloader.myForm
    Friend WithEvents mp4 As EpisodeDownloader.myCheckbox
    Friend WithEvents flv As EpisodeDownloader.myCheckbox
    Friend WithEvents ask As EpisodeDownloader.myCheckbox
    Friend WithEvents btnOK As EpisodeDownloader.UC_Button
    Friend WithEvents btnClose As EpisodeDownloader.UC_Button
End Class
