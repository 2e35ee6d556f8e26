<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFoundMediaQuery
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
        Me.components = New System.ComponentModel.Container
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblSize = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.lblFoundMediaFile = New System.Windows.Forms.Label
        Me.lblChangeTitle = New System.Windows.Forms.Label
        Me.txtType = New EpisodeDownloader.ctl_textbox
        Me.txtSize = New EpisodeDownloader.ctl_textbox
        Me.txtTitle = New EpisodeDownloader.ctl_textbox
        Me.btnCancel = New EpisodeDownloader.ctl_button
        Me.btnAddToDownload = New EpisodeDownloader.ctl_button
        Me.cbDonotShow = New EpisodeDownloader.ctl_checkbox
        Me.MyForm1 = New EpisodeDownloader.myForm
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(24, 111)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(31, 13)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Title:"
        '
        'lblSize
        '
        Me.lblSize.AutoEllipsis = True
        Me.lblSize.AutoSize = True
        Me.lblSize.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSize.Location = New System.Drawing.Point(24, 143)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(30, 13)
        Me.lblSize.TabIndex = 4
        Me.lblSize.Text = "Size:"
        '
        'lblType
        '
        Me.lblType.AutoEllipsis = True
        Me.lblType.AutoSize = True
        Me.lblType.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblType.Location = New System.Drawing.Point(24, 175)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(35, 13)
        Me.lblType.TabIndex = 5
        Me.lblType.Text = "Type:"
        '
        'lblFoundMediaFile
        '
        Me.lblFoundMediaFile.AutoSize = True
        Me.lblFoundMediaFile.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoundMediaFile.ForeColor = System.Drawing.Color.Green
        Me.lblFoundMediaFile.Location = New System.Drawing.Point(21, 50)
        Me.lblFoundMediaFile.Name = "lblFoundMediaFile"
        Me.lblFoundMediaFile.Size = New System.Drawing.Size(238, 29)
        Me.lblFoundMediaFile.TabIndex = 0
        Me.lblFoundMediaFile.Text = "Found Media File..."
        '
        'lblChangeTitle
        '
        Me.lblChangeTitle.AutoSize = True
        Me.lblChangeTitle.ForeColor = System.Drawing.Color.Gray
        Me.lblChangeTitle.Location = New System.Drawing.Point(395, 111)
        Me.lblChangeTitle.Name = "lblChangeTitle"
        Me.lblChangeTitle.Size = New System.Drawing.Size(137, 13)
        Me.lblChangeTitle.TabIndex = 142
        Me.lblChangeTitle.Text = "( You can change the title )"
        '
        'txtType
        '
        Me.txtType.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtType.Content = ""
        Me.txtType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtType.isReadOnly = True
        Me.txtType.Location = New System.Drawing.Point(84, 171)
        Me.txtType.MaxLength = 32767
        Me.txtType.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtType.Multiline = False
        Me.txtType.Name = "txtType"
        Me.txtType.ShowBorder = True
        Me.txtType.Size = New System.Drawing.Size(297, 24)
        Me.txtType.TabIndex = 146
        Me.txtType.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'txtSize
        '
        Me.txtSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtSize.Content = ""
        Me.txtSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize.isReadOnly = True
        Me.txtSize.Location = New System.Drawing.Point(84, 137)
        Me.txtSize.MaxLength = 32767
        Me.txtSize.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtSize.Multiline = False
        Me.txtSize.Name = "txtSize"
        Me.txtSize.ShowBorder = True
        Me.txtSize.Size = New System.Drawing.Size(297, 24)
        Me.txtSize.TabIndex = 145
        Me.txtSize.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtTitle.Content = ""
        Me.txtTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.isReadOnly = False
        Me.txtTitle.Location = New System.Drawing.Point(84, 107)
        Me.txtTitle.MaxLength = 32767
        Me.txtTitle.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtTitle.Multiline = False
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.ShowBorder = True
        Me.txtTitle.Size = New System.Drawing.Size(297, 24)
        Me.txtTitle.TabIndex = 144
        Me.txtTitle.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnCancel.IsAutoSize = True
        Me.btnCancel.isEnabled = True
        Me.btnCancel.Location = New System.Drawing.Point(463, 233)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 141
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancel.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.Title = "Cancel"
        '
        'btnAddToDownload
        '
        Me.btnAddToDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddToDownload.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddToDownload.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnAddToDownload.IsAutoSize = True
        Me.btnAddToDownload.isEnabled = True
        Me.btnAddToDownload.Location = New System.Drawing.Point(316, 233)
        Me.btnAddToDownload.Name = "btnAddToDownload"
        Me.btnAddToDownload.Size = New System.Drawing.Size(141, 24)
        Me.btnAddToDownload.TabIndex = 140
        Me.btnAddToDownload.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAddToDownload.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnAddToDownload.Title = "Add to download list"
        '
        'cbDonotShow
        '
        Me.cbDonotShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDonotShow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDonotShow.Location = New System.Drawing.Point(12, 236)
        Me.cbDonotShow.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbDonotShow.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbDonotShow.Name = "cbDonotShow"
        Me.cbDonotShow.Size = New System.Drawing.Size(127, 17)
        Me.cbDonotShow.Style = EpisodeDownloader.StyleType.RadioButton
        Me.cbDonotShow.TabIndex = 132
        Me.cbDonotShow.Tag = ""
        Me.cbDonotShow.Title = "Dont't ask me again."
        '
        'MyForm1
        '
        Me.MyForm1.BackColor = System.Drawing.Color.Black
        Me.MyForm1.CanClose = True
        Me.MyForm1.Disposed = False
        Me.MyForm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyForm1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyForm1.Location = New System.Drawing.Point(0, 0)
        Me.MyForm1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MyForm1.MoveForm = Me
        Me.MyForm1.Name = "MyForm1"
        Me.MyForm1.ShowMax = False
        Me.MyForm1.Size = New System.Drawing.Size(554, 266)
        Me.MyForm1.TabIndex = 15
        Me.MyForm1.Title = "Found media file"
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'frmFoundMediaQuery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(554, 266)
        Me.Controls.Add(Me.txtType)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.lblChangeTitle)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAddToDownload)
        Me.Controls.Add(Me.cbDonotShow)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblFoundMediaFile)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.MyForm1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFoundMediaQuery"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmFoundMedia"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblFoundMediaFile As System.Windows.Forms.Label
    Friend WithEvents MyForm1 As EpisodeDownloader.myForm
    Friend WithEvents cbDonotShow As EpisodeDownloader.ctl_checkbox
    Friend WithEvents btnAddToDownload As EpisodeDownloader.ctl_button
    Friend WithEvents btnCancel As EpisodeDownloader.ctl_button
    Friend WithEvents lblChangeTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As EpisodeDownloader.ctl_textbox
    Friend WithEvents txtSize As EpisodeDownloader.ctl_textbox
    Friend WithEvents txtType As EpisodeDownloader.ctl_textbox
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
End Class
