<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myTrackBar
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
        Me.PFore = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'PFore
        '
        Me.PFore.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.PFore.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(4, Byte), Integer))
        Me.PFore.ForeColor = System.Drawing.Color.Lime
        Me.PFore.Location = New System.Drawing.Point(1, 1)
        Me.PFore.Margin = New System.Windows.Forms.Padding(0)
        Me.PFore.Name = "PFore"
        Me.PFore.Size = New System.Drawing.Size(0, 6)
        Me.PFore.TabIndex = 1
        '
        'myTrackBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.PlayerTrackBar
        Me.Controls.Add(Me.PFore)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Name = "myTrackBar"
        Me.Size = New System.Drawing.Size(93, 8)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PFore As System.Windows.Forms.Panel

End Class
