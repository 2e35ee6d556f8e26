<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_ListviewItem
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
        Me.lblFilename = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.picStatus = New System.Windows.Forms.PictureBox()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFilename
        '
        Me.lblFilename.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFilename.AutoEllipsis = True
        Me.lblFilename.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFilename.Location = New System.Drawing.Point(32, 5)
        Me.lblFilename.Margin = New System.Windows.Forms.Padding(0)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.Size = New System.Drawing.Size(312, 16)
        Me.lblFilename.TabIndex = 1
        Me.lblFilename.Text = "C:\My Funny Vidoes\Animated Body Art Video.flv"
        Me.lblFilename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSize
        '
        Me.lblSize.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSize.Location = New System.Drawing.Point(363, 7)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(69, 12)
        Me.lblSize.TabIndex = 2
        Me.lblSize.Text = "12.34Mib"
        '
        'lblDuration
        '
        Me.lblDuration.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDuration.Location = New System.Drawing.Point(434, 6)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(59, 12)
        Me.lblDuration.TabIndex = 3
        Me.lblDuration.Text = "00:13:39"
        '
        'picStatus
        '
        Me.picStatus.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.picStatus.Image = Global.EpisodeDownloader.My.Resources.Resources.pause2
        Me.picStatus.Location = New System.Drawing.Point(9, 7)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.Size = New System.Drawing.Size(15, 15)
        Me.picStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStatus.TabIndex = 0
        Me.picStatus.TabStop = False
        '
        'UC_ListviewItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.lblFilename)
        Me.Controls.Add(Me.picStatus)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UC_ListviewItem"
        Me.Size = New System.Drawing.Size(510, 24)
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picStatus As System.Windows.Forms.PictureBox
    Friend WithEvents lblFilename As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblDuration As System.Windows.Forms.Label

End Class
