<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_Scrollbar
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
        Me.PanelBG = New System.Windows.Forms.Panel()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.TrackBar = New System.Windows.Forms.PictureBox()
        Me.PanelBGBG = New System.Windows.Forms.Panel()
        Me.PanelBG.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        CType(Me.TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBGBG.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBG
        '
        Me.PanelBG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBG.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.PanelBG.Controls.Add(Me.PanelMain)
        Me.PanelBG.Location = New System.Drawing.Point(0, 0)
        Me.PanelBG.Name = "PanelBG"
        Me.PanelBG.Size = New System.Drawing.Size(13, 508)
        Me.PanelBG.TabIndex = 0
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.PanelMain.Controls.Add(Me.TrackBar)
        Me.PanelMain.Location = New System.Drawing.Point(1, 1)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(11, 506)
        Me.PanelMain.TabIndex = 0
        '
        'TrackBar
        '
        Me.TrackBar.Image = My.Resources.scrollbar_bar
        Me.TrackBar.Location = New System.Drawing.Point(0, -1)
        Me.TrackBar.Name = "TrackBar"
        Me.TrackBar.Size = New System.Drawing.Size(11, 55)
        Me.TrackBar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.TrackBar.TabIndex = 1
        Me.TrackBar.TabStop = False
        '
        'PanelBGBG
        '
        Me.PanelBGBG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelBGBG.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelBGBG.Controls.Add(Me.PanelBG)
        Me.PanelBGBG.Location = New System.Drawing.Point(0, 0)
        Me.PanelBGBG.Name = "PanelBGBG"
        Me.PanelBGBG.Size = New System.Drawing.Size(15, 510)
        Me.PanelBGBG.TabIndex = 1
        '
        'UC_Scrollbar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.PanelBGBG)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UC_Scrollbar"
        Me.Size = New System.Drawing.Size(26, 510)
        Me.PanelBG.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        CType(Me.TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBGBG.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBG As Panel
    Friend WithEvents PanelMain As Panel
    Friend WithEvents TrackBar As System.Windows.Forms.PictureBox
    Friend WithEvents PanelBGBG As System.Windows.Forms.Panel
End Class
