<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DownloadControl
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
    Me.btnPlay = New System.Windows.Forms.PictureBox()
    Me.btnConvert = New System.Windows.Forms.PictureBox()
    Me.btnRemove = New System.Windows.Forms.PictureBox()
    Me.btnPause = New System.Windows.Forms.PictureBox()
    CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnConvert, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnPause, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
  '
  'btnPlay
  '
    Me.btnPlay.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnPlay.Image = My.Resources.Resources.play1
    Me.btnPlay.Location = New System.Drawing.Point(53, 1)
    Me.btnPlay.Name = "btnPlay"
    Me.btnPlay.Size = New System.Drawing.Size(15, 15)
    Me.btnPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.btnPlay.TabIndex = 6
    Me.btnPlay.TabStop = false
  '
  'btnConvert
  '
    Me.btnConvert.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnConvert.Image = My.Resources.Resources.convert1
    Me.btnConvert.Location = New System.Drawing.Point(36, 1)
    Me.btnConvert.Name = "btnConvert"
    Me.btnConvert.Size = New System.Drawing.Size(15, 15)
    Me.btnConvert.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.btnConvert.TabIndex = 5
    Me.btnConvert.TabStop = false
  '
  'btnRemove
  '
    Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnRemove.Image = My.Resources.Resources.del1
    Me.btnRemove.Location = New System.Drawing.Point(19, 1)
    Me.btnRemove.Name = "btnRemove"
    Me.btnRemove.Size = New System.Drawing.Size(15, 15)
    Me.btnRemove.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.btnRemove.TabIndex = 4
    Me.btnRemove.TabStop = false
  '
  'btnPause
  '
    Me.btnPause.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnPause.Image = My.Resources.Resources.pause1
    Me.btnPause.Location = New System.Drawing.Point(2, 1)
    Me.btnPause.Name = "btnPause"
    Me.btnPause.Size = New System.Drawing.Size(15, 15)
    Me.btnPause.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.btnPause.TabIndex = 3
    Me.btnPause.TabStop = false
  '
  'DownloadControl
  '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Transparent
    Me.Controls.Add(Me.btnPlay)
    Me.Controls.Add(Me.btnConvert)
    Me.Controls.Add(Me.btnPause)
    Me.Controls.Add(Me.btnRemove)
    Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
    Me.Name = "DownloadControl"
    Me.Size = New System.Drawing.Size(71, 17)
    CType(Me.btnPlay, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnConvert, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnPause, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents btnPlay As System.Windows.Forms.PictureBox
    Friend WithEvents btnConvert As System.Windows.Forms.PictureBox
    Friend WithEvents btnRemove As System.Windows.Forms.PictureBox
    Friend WithEvents btnPause As System.Windows.Forms.PictureBox

End Class
