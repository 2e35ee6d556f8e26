<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_profile_right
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
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblVideoAudioInfo = New System.Windows.Forms.Label
        Me.lblSize = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.PictureBox
        Me.picLine = New System.Windows.Forms.PictureBox
        Me.picImage = New System.Windows.Forms.PictureBox
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblTitle.Location = New System.Drawing.Point(47, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(164, 24)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Same as source"
        '
        'lblVideoAudioInfo
        '
        Me.lblVideoAudioInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVideoAudioInfo.AutoSize = True
        Me.lblVideoAudioInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoAudioInfo.ForeColor = System.Drawing.Color.Silver
        Me.lblVideoAudioInfo.Location = New System.Drawing.Point(217, 8)
        Me.lblVideoAudioInfo.Name = "lblVideoAudioInfo"
        Me.lblVideoAudioInfo.Size = New System.Drawing.Size(71, 14)
        Me.lblVideoAudioInfo.TabIndex = 2
        Me.lblVideoAudioInfo.Text = "H.264, AAC"
        '
        'lblSize
        '
        Me.lblSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSize.AutoSize = True
        Me.lblSize.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.Color.Silver
        Me.lblSize.Location = New System.Drawing.Point(215, 25)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(54, 12)
        Me.lblSize.TabIndex = 3
        Me.lblSize.Text = "orginal size"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Image = My.Resources.Resources.close1
        Me.btnDelete.Location = New System.Drawing.Point(272, 26)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(12, 12)
        Me.btnDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.TabStop = False
        '
        'picLine
        '
        Me.picLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.picLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picLine.Location = New System.Drawing.Point(0, 42)
        Me.picLine.Name = "picLine"
        Me.picLine.Size = New System.Drawing.Size(287, 1)
        Me.picLine.TabIndex = 4
        Me.picLine.TabStop = False
        '
        'picImage
        '
        Me.picImage.Image = My.Resources.Resources.profile_same_as_source
        Me.picImage.Location = New System.Drawing.Point(6, 5)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(32, 32)
        Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImage.TabIndex = 0
        Me.picImage.TabStop = False
        '
        'ctl_profile_right
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.picLine)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.lblVideoAudioInfo)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.picImage)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ctl_profile_right"
        Me.Size = New System.Drawing.Size(287, 43)
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblVideoAudioInfo As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents picLine As System.Windows.Forms.PictureBox
    Friend WithEvents btnDelete As System.Windows.Forms.PictureBox

End Class
