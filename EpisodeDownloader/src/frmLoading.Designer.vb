<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoading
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
        Me.PanelBg = New System.Windows.Forms.Panel()
        Me.picAnimation = New System.Windows.Forms.PictureBox()
        Me.lblLoading = New System.Windows.Forms.Label()
        Me.PanelBg.SuspendLayout()
        CType(Me.picAnimation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBg
        '
        Me.PanelBg.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.PanelBg.Controls.Add(Me.picAnimation)
        Me.PanelBg.Controls.Add(Me.lblLoading)
        Me.PanelBg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBg.Location = New System.Drawing.Point(1, 1)
        Me.PanelBg.Name = "PanelBg"
        Me.PanelBg.Size = New System.Drawing.Size(298, 68)
        Me.PanelBg.TabIndex = 0
        '
        'picAnimation
        '
        Me.picAnimation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAnimation.Image = My.Resources.Resources.loadingAnimation
        Me.picAnimation.Location = New System.Drawing.Point(0, 0)
        Me.picAnimation.Name = "picAnimation"
        Me.picAnimation.Size = New System.Drawing.Size(298, 42)
        Me.picAnimation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picAnimation.TabIndex = 0
        Me.picAnimation.TabStop = False
        '
        'lblLoading
        '
        Me.lblLoading.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblLoading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.lblLoading.Location = New System.Drawing.Point(0, 42)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.lblLoading.Size = New System.Drawing.Size(298, 26)
        Me.lblLoading.TabIndex = 1
        Me.lblLoading.Text = "Loading..."
        Me.lblLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmLoading
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(300, 70)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelBg)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLoading"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Loading"
        Me.PanelBg.ResumeLayout(False)
        CType(Me.picAnimation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBg As System.Windows.Forms.Panel
    Friend WithEvents picAnimation As System.Windows.Forms.PictureBox
    Friend WithEvents lblLoading As System.Windows.Forms.Label

End Class
