<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_trimbar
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
        Me.picTrackBar = New System.Windows.Forms.PictureBox()
        Me.btnMark = New System.Windows.Forms.Button()
        Me.btnRangeLeft = New System.Windows.Forms.Button()
        Me.btnRangeRight = New System.Windows.Forms.Button()
        Me.picSelectionRange = New System.Windows.Forms.PictureBox()
        Me.picTrakbarTracked = New System.Windows.Forms.PictureBox()
        CType(Me.picTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSelectionRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTrakbarTracked, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picTrackBar
        '
        Me.picTrackBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picTrackBar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.picTrackBar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picTrackBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTrackBar.Location = New System.Drawing.Point(10, 6)
        Me.picTrackBar.Name = "picTrackBar"
        Me.picTrackBar.Size = New System.Drawing.Size(473, 10)
        Me.picTrackBar.TabIndex = 0
        Me.picTrackBar.TabStop = False
        '
        'btnMark
        '
        Me.btnMark.BackColor = System.Drawing.Color.OliveDrab
        Me.btnMark.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMark.Location = New System.Drawing.Point(112, 1)
        Me.btnMark.Name = "btnMark"
        Me.btnMark.Size = New System.Drawing.Size(15, 18)
        Me.btnMark.TabIndex = 1
        Me.btnMark.UseVisualStyleBackColor = False
        '
        'btnRangeLeft
        '
        Me.btnRangeLeft.BackColor = System.Drawing.Color.Yellow
        Me.btnRangeLeft.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRangeLeft.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnRangeLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRangeLeft.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRangeLeft.Location = New System.Drawing.Point(0, 21)
        Me.btnRangeLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRangeLeft.Name = "btnRangeLeft"
        Me.btnRangeLeft.Size = New System.Drawing.Size(10, 10)
        Me.btnRangeLeft.TabIndex = 2
        Me.btnRangeLeft.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnRangeLeft.UseVisualStyleBackColor = False
        '
        'btnRangeRight
        '
        Me.btnRangeRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRangeRight.BackColor = System.Drawing.Color.Yellow
        Me.btnRangeRight.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRangeRight.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnRangeRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRangeRight.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRangeRight.Location = New System.Drawing.Point(482, 21)
        Me.btnRangeRight.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRangeRight.Name = "btnRangeRight"
        Me.btnRangeRight.Size = New System.Drawing.Size(10, 10)
        Me.btnRangeRight.TabIndex = 3
        Me.btnRangeRight.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnRangeRight.UseVisualStyleBackColor = False
        '
        'picSelectionRange
        '
        Me.picSelectionRange.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picSelectionRange.BackColor = System.Drawing.Color.Blue
        Me.picSelectionRange.Location = New System.Drawing.Point(10, 25)
        Me.picSelectionRange.Name = "picSelectionRange"
        Me.picSelectionRange.Size = New System.Drawing.Size(473, 2)
        Me.picSelectionRange.TabIndex = 4
        Me.picSelectionRange.TabStop = False
        '
        'picTrakbarTracked
        '
        Me.picTrakbarTracked.BackColor = System.Drawing.Color.Blue
        Me.picTrakbarTracked.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTrakbarTracked.Location = New System.Drawing.Point(12, 8)
        Me.picTrakbarTracked.Name = "picTrakbarTracked"
        Me.picTrakbarTracked.Size = New System.Drawing.Size(100, 6)
        Me.picTrakbarTracked.TabIndex = 5
        Me.picTrakbarTracked.TabStop = False
        '
        'ctl_trimbar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.btnRangeRight)
        Me.Controls.Add(Me.btnRangeLeft)
        Me.Controls.Add(Me.btnMark)
        Me.Controls.Add(Me.picTrakbarTracked)
        Me.Controls.Add(Me.picSelectionRange)
        Me.Controls.Add(Me.picTrackBar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctl_trimbar"
        Me.Size = New System.Drawing.Size(493, 34)
        CType(Me.picTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSelectionRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTrakbarTracked, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picTrackBar As System.Windows.Forms.PictureBox
    Friend WithEvents btnMark As System.Windows.Forms.Button
    Friend WithEvents btnRangeLeft As System.Windows.Forms.Button
    Friend WithEvents btnRangeRight As System.Windows.Forms.Button
    Friend WithEvents picSelectionRange As System.Windows.Forms.PictureBox
    Friend WithEvents picTrakbarTracked As System.Windows.Forms.PictureBox

End Class
