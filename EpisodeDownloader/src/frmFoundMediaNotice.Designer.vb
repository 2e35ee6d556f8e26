<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFoundMediaNotice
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
        Me.components = New System.ComponentModel.Container()
        Me.TimerCloseMe = New System.Windows.Forms.Timer(Me.components)
        Me.cbDonotShow = New EpisodeDownloader.ctl_checkbox()
        Me.rtbUrl = New EpisodeDownloader.ctl_textbox()
        Me.MyForm1 = New EpisodeDownloader.myForm()
        Me.SuspendLayout()
        '
        'TimerCloseMe
        '
        Me.TimerCloseMe.Interval = 2000
        '
        'cbDonotShow
        '
        Me.cbDonotShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDonotShow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDonotShow.Location = New System.Drawing.Point(12, 187)
        Me.cbDonotShow.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbDonotShow.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbDonotShow.Name = "cbDonotShow"
        Me.cbDonotShow.Size = New System.Drawing.Size(135, 17)
        Me.cbDonotShow.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbDonotShow.TabIndex = 2
        Me.cbDonotShow.Title = "Don't show this again."
        '
        'rtbUrl
        '
        Me.rtbUrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbUrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.rtbUrl.Content = ""
        Me.rtbUrl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbUrl.isReadOnly = True
        Me.rtbUrl.Location = New System.Drawing.Point(12, 48)
        Me.rtbUrl.MaxLength = 32767
        Me.rtbUrl.MinimumSize = New System.Drawing.Size(0, 24)
        Me.rtbUrl.Multiline = True
        Me.rtbUrl.Name = "rtbUrl"
        Me.rtbUrl.ShowBorder = True
        Me.rtbUrl.Size = New System.Drawing.Size(275, 121)
        Me.rtbUrl.TabIndex = 1
        Me.rtbUrl.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.MyForm1.Size = New System.Drawing.Size(299, 216)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Found media file"
        '
        'frmFoundMediaNotice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(299, 216)
        Me.Controls.Add(Me.cbDonotShow)
        Me.Controls.Add(Me.rtbUrl)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFoundMediaNotice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Found media file"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyForm1 As EpisodeDownloader.myForm
    Friend WithEvents rtbUrl As EpisodeDownloader.ctl_textbox
    Friend WithEvents cbDonotShow As EpisodeDownloader.ctl_checkbox
    Friend WithEvents TimerCloseMe As System.Windows.Forms.Timer
End Class
