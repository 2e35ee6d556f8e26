<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl_download_button
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelBg = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblAutoWidth = New System.Windows.Forms.Label
        Me.lblText = New System.Windows.Forms.Label
        Me.picStatus = New System.Windows.Forms.PictureBox
        Me.PanelBg.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBg
        '
        Me.PanelBg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBg.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.PanelBg.Controls.Add(Me.Panel1)
        Me.PanelBg.Location = New System.Drawing.Point(1, 1)
        Me.PanelBg.Name = "PanelBg"
        Me.PanelBg.Size = New System.Drawing.Size(81, 23)
        Me.PanelBg.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblAutoWidth)
        Me.Panel1.Controls.Add(Me.lblText)
        Me.Panel1.Controls.Add(Me.picStatus)
        Me.Panel1.Location = New System.Drawing.Point(1, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(79, 21)
        Me.Panel1.TabIndex = 2
        '
        'lblAutoWidth
        '
        Me.lblAutoWidth.AutoSize = True
        Me.lblAutoWidth.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAutoWidth.ForeColor = System.Drawing.Color.White
        Me.lblAutoWidth.Location = New System.Drawing.Point(31, 8)
        Me.lblAutoWidth.Name = "lblAutoWidth"
        Me.lblAutoWidth.Size = New System.Drawing.Size(34, 13)
        Me.lblAutoWidth.TabIndex = 2
        Me.lblAutoWidth.Text = "Auto"
        Me.lblAutoWidth.Visible = False
        '
        'lblText
        '
        Me.lblText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblText.AutoEllipsis = True
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblText.ForeColor = System.Drawing.Color.White
        Me.lblText.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblText.Location = New System.Drawing.Point(20, 1)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(55, 18)
        Me.lblText.TabIndex = 0
        Me.lblText.Text = "Button"
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picStatus
        '
        Me.picStatus.BackColor = System.Drawing.Color.Transparent
        Me.picStatus.Image = Global.EpisodeDownloader.My.Resources.Resources.download1
        Me.picStatus.Location = New System.Drawing.Point(2, 3)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.Size = New System.Drawing.Size(14, 15)
        Me.picStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picStatus.TabIndex = 1
        Me.picStatus.TabStop = False
        '
        'ctl_download_button
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.PanelBg)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ctl_download_button"
        Me.Size = New System.Drawing.Size(83, 25)
        Me.PanelBg.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBg As System.Windows.Forms.Panel
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents picStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblAutoWidth As System.Windows.Forms.Label

End Class
