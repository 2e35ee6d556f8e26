<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelPlayer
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
        Me.lblResolution = New System.Windows.Forms.Label()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.MyPlayer1 = New EpisodeDownloader.myPlayer()
        Me.SuspendLayout()
        '
        'lblResolution
        '
        Me.lblResolution.AutoSize = True
        Me.lblResolution.ForeColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblResolution.Location = New System.Drawing.Point(119, 229)
        Me.lblResolution.Name = "lblResolution"
        Me.lblResolution.Size = New System.Drawing.Size(105, 14)
        Me.lblResolution.TabIndex = 5
        Me.lblResolution.Text = "Resolution: 000x000"
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblDuration.Location = New System.Drawing.Point(9, 229)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(95, 14)
        Me.lblDuration.TabIndex = 4
        Me.lblDuration.Text = "Duration: 00:00:00"
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(3, 7)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(221, 14)
        Me.lblTitle.TabIndex = 7
        '
        'MyPlayer1
        '
        Me.MyPlayer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(19, Byte), Integer))
        Me.MyPlayer1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyPlayer1.Location = New System.Drawing.Point(0, 27)
        Me.MyPlayer1.Name = "MyPlayer1"
        Me.MyPlayer1.Size = New System.Drawing.Size(230, 196)
        Me.MyPlayer1.TabIndex = 8
        Me.MyPlayer1.VideoDuration = Nothing
        Me.MyPlayer1.VideoResolution = Nothing
        '
        'PanelPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.MyPlayer1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblResolution)
        Me.Controls.Add(Me.lblDuration)
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelPlayer"
        Me.Size = New System.Drawing.Size(230, 246)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblResolution As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents MyPlayer1 As EpisodeDownloader.myPlayer

End Class
