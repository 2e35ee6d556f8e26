<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelDownload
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_Download = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdDownload = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StartDownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopDownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearCompeteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel_txtUrl = New System.Windows.Forms.Panel()
        Me.MySource1 = New mySource()
        Me.txtURL = New ctl_textbox()
        Me.cbCheckAll = New ctl_checkbox()
        Me.btnOpen = New ctl_download_button()
        Me.btnConvert = New ctl_download_button()
        Me.btnPlay = New ctl_download_button()
        Me.btnRemove = New ctl_download_button()
        Me.btnPause = New ctl_download_button()
        Me.btnStart = New ctl_download_button()
        Me.btnDownload = New ctl_button()
        Me.UC_Scrollbar1 = New UC_Scrollbar()
        Me.ctl_line_top = New ctl_line()
        Me.ctl_line_bottom = New ctl_line()
        Me.cmdDownload.SuspendLayout()
        Me.Panel_txtUrl.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Panel_Download
        '
        Me.Panel_Download.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Download.ContextMenuStrip = Me.cmdDownload
        Me.Panel_Download.Location = New System.Drawing.Point(7, 46)
        Me.Panel_Download.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Download.Name = "Panel_Download"
        Me.Panel_Download.Size = New System.Drawing.Size(705, 469)
        Me.Panel_Download.TabIndex = 26
        '
        'cmdDownload
        '
        Me.cmdDownload.AllowDrop = True
        Me.cmdDownload.BackgroundImage = My.Resources.Resources.Line_Left
        Me.cmdDownload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdDownload.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDownload.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartDownloadToolStripMenuItem, Me.StopDownloadToolStripMenuItem, Me.ToolStripMenuItem1, Me.RemoveToolStripMenuItem, Me.ToolStripMenuItem2, Me.ConvertToolStripMenuItem, Me.PlayToolStripMenuItem, Me.ToolStripMenuItem3, Me.CheckAllToolStripMenuItem, Me.ClearCompeteToolStripMenuItem, Me.OpenFolderToolStripMenuItem})
        Me.cmdDownload.Name = "ContextMenuStrip1"
        Me.cmdDownload.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmdDownload.Size = New System.Drawing.Size(144, 198)
        Me.cmdDownload.TabStop = True
        '
        'StartDownloadToolStripMenuItem
        '
        Me.StartDownloadToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.StartDownloadToolStripMenuItem.Image = My.Resources.Resources.recording_play
        Me.StartDownloadToolStripMenuItem.Name = "StartDownloadToolStripMenuItem"
        Me.StartDownloadToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.StartDownloadToolStripMenuItem.Text = "Start"
        '
        'StopDownloadToolStripMenuItem
        '
        Me.StopDownloadToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.StopDownloadToolStripMenuItem.Image = My.Resources.Resources.recording_pause
        Me.StopDownloadToolStripMenuItem.Name = "StopDownloadToolStripMenuItem"
        Me.StopDownloadToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.StopDownloadToolStripMenuItem.Text = "Pause"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(140, 6)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.RemoveToolStripMenuItem.Image = My.Resources.Resources.recording_remove
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(140, 6)
        '
        'ConvertToolStripMenuItem
        '
        Me.ConvertToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.ConvertToolStripMenuItem.Image = My.Resources.Resources.convert_Converting
        Me.ConvertToolStripMenuItem.Name = "ConvertToolStripMenuItem"
        Me.ConvertToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ConvertToolStripMenuItem.Text = "Convert"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(140, 6)
        '
        'CheckAllToolStripMenuItem
        '
        Me.CheckAllToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.CheckAllToolStripMenuItem.Name = "CheckAllToolStripMenuItem"
        Me.CheckAllToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.CheckAllToolStripMenuItem.Text = "Check all"
        '
        'ClearCompeteToolStripMenuItem
        '
        Me.ClearCompeteToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.ClearCompeteToolStripMenuItem.Name = "ClearCompeteToolStripMenuItem"
        Me.ClearCompeteToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ClearCompeteToolStripMenuItem.Text = "Clear compete"
        '
        'OpenFolderToolStripMenuItem
        '
        Me.OpenFolderToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.OpenFolderToolStripMenuItem.Image = My.Resources.Resources.browser
        Me.OpenFolderToolStripMenuItem.Name = "OpenFolderToolStripMenuItem"
        Me.OpenFolderToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.OpenFolderToolStripMenuItem.Text = "Open folder"
        '
        'Panel_txtUrl
        '
        Me.Panel_txtUrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_txtUrl.BackColor = System.Drawing.Color.Transparent
        Me.Panel_txtUrl.Controls.Add(Me.MySource1)
        Me.Panel_txtUrl.Controls.Add(Me.txtURL)
        Me.Panel_txtUrl.Location = New System.Drawing.Point(15, 3)
        Me.Panel_txtUrl.Name = "Panel_txtUrl"
        Me.Panel_txtUrl.Size = New System.Drawing.Size(580, 30)
        Me.Panel_txtUrl.TabIndex = 8
        '
        'MySource1
        '
        Me.MySource1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MySource1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.MySource1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MySource1.Location = New System.Drawing.Point(416, 3)
        Me.MySource1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MySource1.Name = "MySource1"
        Me.MySource1.Size = New System.Drawing.Size(162, 24)
        Me.MySource1.TabIndex = 0
        '
        'txtURL
        '
        Me.txtURL.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtURL.Content = ""
        Me.txtURL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtURL.isReadOnly = False
        Me.txtURL.Location = New System.Drawing.Point(0, 0)
        Me.txtURL.MaxLength = 32767
        Me.txtURL.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtURL.Multiline = False
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ShowBorder = True
        Me.txtURL.Size = New System.Drawing.Size(580, 30)
        Me.txtURL.TabIndex = 17
        Me.txtURL.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'cbCheckAll
        '
        Me.cbCheckAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbCheckAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbCheckAll.Enabled = False
        Me.cbCheckAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCheckAll.Location = New System.Drawing.Point(7, 536)
        Me.cbCheckAll.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbCheckAll.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbCheckAll.Name = "cbCheckAll"
        Me.cbCheckAll.Size = New System.Drawing.Size(71, 17)
        Me.cbCheckAll.Style = StyleType.CheckBox
        Me.cbCheckAll.TabIndex = 155
        Me.cbCheckAll.Title = "Check all"
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOpen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.Image = My.Resources.Resources.open1
        Me.btnOpen.IsEnabled = True
        Me.btnOpen.Location = New System.Drawing.Point(530, 534)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(85, 25)
        Me.btnOpen.TabIndex = 35
        Me.btnOpen.Title = "Open"
        '
        'btnConvert
        '
        Me.btnConvert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnConvert.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnConvert.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvert.Image = My.Resources.Resources.convert1
        Me.btnConvert.IsEnabled = False
        Me.btnConvert.Location = New System.Drawing.Point(443, 534)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(85, 25)
        Me.btnConvert.TabIndex = 34
        Me.btnConvert.Title = "Convert"
        '
        'btnPlay
        '
        Me.btnPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPlay.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPlay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.Image = My.Resources.Resources.play1
        Me.btnPlay.IsEnabled = False
        Me.btnPlay.Location = New System.Drawing.Point(354, 534)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(85, 25)
        Me.btnPlay.TabIndex = 33
        Me.btnPlay.Title = "Play"
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRemove.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Image = My.Resources.Resources.del1
        Me.btnRemove.IsEnabled = False
        Me.btnRemove.Location = New System.Drawing.Point(262, 534)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(85, 25)
        Me.btnRemove.TabIndex = 32
        Me.btnRemove.Title = "Remove"
        '
        'btnPause
        '
        Me.btnPause.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPause.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPause.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.Image = My.Resources.Resources.pause2
        Me.btnPause.IsEnabled = False
        Me.btnPause.Location = New System.Drawing.Point(178, 534)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(85, 25)
        Me.btnPause.TabIndex = 31
        Me.btnPause.Title = "Pause"
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnStart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Image = My.Resources.Resources.download1
        Me.btnStart.IsEnabled = False
        Me.btnStart.Location = New System.Drawing.Point(89, 534)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(85, 25)
        Me.btnStart.TabIndex = 30
        Me.btnStart.Title = "Start"
        '
        'btnDownload
        '
        Me.btnDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDownload.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownload.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDownload.IsAutoSize = True
        Me.btnDownload.isEnabled = True
        Me.btnDownload.Location = New System.Drawing.Point(599, 5)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(82, 27)
        Me.btnDownload.TabIndex = 29
        Me.btnDownload.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDownload.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownload.Title = "Download"
        '
        'UC_Scrollbar1
        '
        Me.UC_Scrollbar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UC_Scrollbar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.UC_Scrollbar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UC_Scrollbar1.LargeChange = 50
        Me.UC_Scrollbar1.Location = New System.Drawing.Point(690, 45)
        Me.UC_Scrollbar1.Maximum = 100
        Me.UC_Scrollbar1.Minimum = 0
        Me.UC_Scrollbar1.Name = "UC_Scrollbar1"
        Me.UC_Scrollbar1.Size = New System.Drawing.Size(26, 478)
        Me.UC_Scrollbar1.TabIndex = 27
        Me.UC_Scrollbar1.Value = 0
        Me.UC_Scrollbar1.Visible = False
        '
        'ctl_line_top
        '
        Me.ctl_line_top.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctl_line_top.BackColor = System.Drawing.Color.Transparent
        Me.ctl_line_top.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctl_line_top.Location = New System.Drawing.Point(5, 40)
        Me.ctl_line_top.Name = "ctl_line_top"
        Me.ctl_line_top.Size = New System.Drawing.Size(700, 3)
        Me.ctl_line_top.TabIndex = 156
        '
        'ctl_line_bottom
        '
        Me.ctl_line_bottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctl_line_bottom.BackColor = System.Drawing.Color.Transparent
        Me.ctl_line_bottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctl_line_bottom.Location = New System.Drawing.Point(5, 524)
        Me.ctl_line_bottom.Name = "ctl_line_bottom"
        Me.ctl_line_bottom.Size = New System.Drawing.Size(700, 3)
        Me.ctl_line_bottom.TabIndex = 157
        '
        'PanelDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.ctl_line_bottom)
        Me.Controls.Add(Me.ctl_line_top)
        Me.Controls.Add(Me.cbCheckAll)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnConvert)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnPause)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.UC_Scrollbar1)
        Me.Controls.Add(Me.Panel_Download)
        Me.Controls.Add(Me.Panel_txtUrl)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelDownload"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.cmdDownload.ResumeLayout(False)
        Me.Panel_txtUrl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel_txtUrl As System.Windows.Forms.Panel
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents MySource1 As mySource
    Private WithEvents UC_Scrollbar1 As UC_Scrollbar
    Private WithEvents btnDownload As ctl_button
    Private WithEvents btnStart As ctl_download_button
    Private WithEvents btnPause As ctl_download_button
    Private WithEvents btnRemove As ctl_download_button
    Private WithEvents btnPlay As ctl_download_button
    Private WithEvents btnConvert As ctl_download_button
    Private WithEvents btnOpen As ctl_download_button
    Friend WithEvents Panel_Download As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents txtURL As ctl_textbox
    Friend WithEvents cbCheckAll As ctl_checkbox
    Friend WithEvents cmdDownload As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StartDownloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopDownloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConvertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClearCompeteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctl_line_top As ctl_line
    Friend WithEvents ctl_line_bottom As ctl_line

End Class
