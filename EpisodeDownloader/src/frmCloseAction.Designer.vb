<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCloseAction
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MyForm1 = New EpisodeDownloader.myForm()
        Me.cbExit = New EpisodeDownloader.ctl_checkbox()
        Me.cbMin = New EpisodeDownloader.ctl_checkbox()
        Me.ask = New EpisodeDownloader.ctl_checkbox()
        Me.btnClose = New EpisodeDownloader.ctl_button()
        Me.btnOK = New EpisodeDownloader.ctl_button()
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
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
        Me.MyForm1.Size = New System.Drawing.Size(461, 211)
        Me.MyForm1.TabIndex = 0
        Me.MyForm1.Title = "Close Button Action"
        '
        'cbExit
        '
        Me.cbExit.AutoSize = True
        Me.cbExit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbExit.Location = New System.Drawing.Point(64, 106)
        Me.cbExit.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbExit.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbExit.Name = "cbExit"
        Me.cbExit.Size = New System.Drawing.Size(90, 17)
        Me.cbExit.Style = EpisodeDownloader.StyleType.RadioButton
        Me.cbExit.TabIndex = 132
        Me.cbExit.Title = "Exit program"
        '
        'cbMin
        '
        Me.cbMin.AutoSize = True
        Me.cbMin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMin.Location = New System.Drawing.Point(64, 78)
        Me.cbMin.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbMin.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbMin.Name = "cbMin"
        Me.cbMin.Size = New System.Drawing.Size(141, 17)
        Me.cbMin.Style = EpisodeDownloader.StyleType.RadioButton
        Me.cbMin.TabIndex = 131
        Me.cbMin.Title = "Minimize to system tray"
        '
        'ask
        '
        Me.ask.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ask.AutoSize = True
        Me.ask.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ask.Location = New System.Drawing.Point(12, 180)
        Me.ask.MaximumSize = New System.Drawing.Size(800, 17)
        Me.ask.MinimumSize = New System.Drawing.Size(15, 17)
        Me.ask.Name = "ask"
        Me.ask.Size = New System.Drawing.Size(127, 17)
        Me.ask.Style = EpisodeDownloader.StyleType.CheckBox
        Me.ask.TabIndex = 134
        Me.ask.Title = "Dont't ask me again."
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.IsAutoSize = True
        Me.btnClose.isEnabled = True
        Me.btnClose.Location = New System.Drawing.Point(363, 178)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 24)
        Me.btnClose.TabIndex = 135
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Title = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOK.IsAutoSize = True
        Me.btnOK.isEnabled = True
        Me.btnOK.Location = New System.Drawing.Point(280, 178)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 136
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Title = "OK"
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'frmCloseAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(461, 211)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.ask)
        Me.Controls.Add(Me.cbExit)
        Me.Controls.Add(Me.cbMin)
        Me.Controls.Add(Me.MyForm1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCloseAction"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmTrim"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyForm1 As EpisodeDownloader.myForm
    Friend WithEvents cbExit As EpisodeDownloader.ctl_checkbox
    Friend WithEvents cbMin As EpisodeDownloader.ctl_checkbox
    Friend WithEvents ask As EpisodeDownloader.ctl_checkbox
    Friend WithEvents btnOK As ctl_button
    Friend WithEvents btnClose As ctl_button
    Friend WithEvents TimerOpacity As Timer
End Class
