<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelConvert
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
        Me.components = New System.ComponentModel.Container
        Me.lblProfile = New System.Windows.Forms.Label
        Me.lblOutput = New System.Windows.Forms.Label
        Me.lblConvert_Output = New System.Windows.Forms.Label
        Me.PanelConvertItems = New System.Windows.Forms.Panel
        Me.ContextMenuStrip_Convert = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VideoEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopConvertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.FileInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PanelContainer = New System.Windows.Forms.Panel
        Me.btnBrowse = New System.Windows.Forms.PictureBox
        Me.Ctl_profile1 = New EpisodeDownloader.ctl_profile
        Me.ctl_line_bottom = New EpisodeDownloader.ctl_line
        Me.Ctl_line2 = New EpisodeDownloader.ctl_line
        Me.Ctl_line1 = New EpisodeDownloader.ctl_line
        Me.btnClear = New EpisodeDownloader.ctl_convert_button
        Me.UC_Scrollbar1 = New EpisodeDownloader.UC_Scrollbar
        Me.cbShutdownAfterConverting = New EpisodeDownloader.ctl_checkbox
        Me.cbMergeToOneFile = New EpisodeDownloader.ctl_checkbox
        Me.Ctl_profile_combobox1 = New EpisodeDownloader.ctl_profile_combobox
        Me.progressTotal = New EpisodeDownloader.ctl_progressbar
        Me.btnRemove = New EpisodeDownloader.ctl_convert_button
        Me.btnVideoEdit = New EpisodeDownloader.ctl_convert_button
        Me.btnConvert = New EpisodeDownloader.ctl_button
        Me.btnAdd = New EpisodeDownloader.ctl_convert_button
        Me.btnOpen = New EpisodeDownloader.ctl_button
        Me.btnSetting = New EpisodeDownloader.ctl_button
        Me.txtOutput = New EpisodeDownloader.ctl_textbox
        Me.ContextMenuStrip_Convert.SuspendLayout()
        Me.PanelContainer.SuspendLayout()
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProfile
        '
        Me.lblProfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProfile.AutoEllipsis = True
        Me.lblProfile.AutoSize = True
        Me.lblProfile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblProfile.Location = New System.Drawing.Point(14, 478)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(41, 13)
        Me.lblProfile.TabIndex = 28
        Me.lblProfile.Text = "Profile:"
        '
        'lblOutput
        '
        Me.lblOutput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOutput.AutoEllipsis = True
        Me.lblOutput.AutoSize = True
        Me.lblOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblOutput.Location = New System.Drawing.Point(13, 509)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(45, 13)
        Me.lblOutput.TabIndex = 29
        Me.lblOutput.Text = "Output:"
        '
        'lblConvert_Output
        '
        Me.lblConvert_Output.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblConvert_Output.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblConvert_Output.Location = New System.Drawing.Point(14, 547)
        Me.lblConvert_Output.Name = "lblConvert_Output"
        Me.lblConvert_Output.Size = New System.Drawing.Size(467, 14)
        Me.lblConvert_Output.TabIndex = 31
        Me.lblConvert_Output.Text = "Ready"
        Me.lblConvert_Output.UseCompatibleTextRendering = True
        '
        'PanelConvertItems
        '
        Me.PanelConvertItems.AllowDrop = True
        Me.PanelConvertItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelConvertItems.AutoScroll = True
        Me.PanelConvertItems.ContextMenuStrip = Me.ContextMenuStrip_Convert
        Me.PanelConvertItems.Location = New System.Drawing.Point(0, 0)
        Me.PanelConvertItems.Name = "PanelConvertItems"
        Me.PanelConvertItems.Size = New System.Drawing.Size(697, 385)
        Me.PanelConvertItems.TabIndex = 52
        '
        'ContextMenuStrip_Convert
        '
        Me.ContextMenuStrip_Convert.BackgroundImage = My.Resources.Resources.Line_Left
        Me.ContextMenuStrip_Convert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ContextMenuStrip_Convert.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ContextMenuStrip_Convert.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFilesToolStripMenuItem, Me.ToolStripSeparator1, Me.RemoveSelectedToolStripMenuItem, Me.ClearToolStripMenuItem, Me.ToolStripMenuItem1, Me.PlayToolStripMenuItem, Me.VideoEditToolStripMenuItem, Me.StartConvertToolStripMenuItem, Me.StopConvertToolStripMenuItem, Me.ToolStripMenuItem2, Me.FileInformationToolStripMenuItem, Me.OpenFolderToolStripMenuItem})
        Me.ContextMenuStrip_Convert.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip_Convert.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip_Convert.Size = New System.Drawing.Size(172, 220)
        '
        'AddFilesToolStripMenuItem
        '
        Me.AddFilesToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.AddFilesToolStripMenuItem.Image = My.Resources.Resources.menu_add_videos
        Me.AddFilesToolStripMenuItem.Name = "AddFilesToolStripMenuItem"
        Me.AddFilesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.AddFilesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.AddFilesToolStripMenuItem.Text = "Add files..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(168, 6)
        '
        'RemoveSelectedToolStripMenuItem
        '
        Me.RemoveSelectedToolStripMenuItem.Enabled = False
        Me.RemoveSelectedToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.RemoveSelectedToolStripMenuItem.Image = My.Resources.Resources.recording_remove
        Me.RemoveSelectedToolStripMenuItem.Name = "RemoveSelectedToolStripMenuItem"
        Me.RemoveSelectedToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.RemoveSelectedToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.RemoveSelectedToolStripMenuItem.Text = "Remove"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Enabled = False
        Me.ClearToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.ClearToolStripMenuItem.Image = My.Resources.Resources.no_audio_subtitle
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(168, 6)
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Enabled = False
        Me.PlayToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.PlayToolStripMenuItem.Image = My.Resources.Resources.recording_play
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'VideoEditToolStripMenuItem
        '
        Me.VideoEditToolStripMenuItem.Enabled = False
        Me.VideoEditToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.VideoEditToolStripMenuItem.Name = "VideoEditToolStripMenuItem"
        Me.VideoEditToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.VideoEditToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.VideoEditToolStripMenuItem.Text = "Edit..."
        '
        'StartConvertToolStripMenuItem
        '
        Me.StartConvertToolStripMenuItem.Enabled = False
        Me.StartConvertToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.StartConvertToolStripMenuItem.Image = My.Resources.Resources.convert_Converting
        Me.StartConvertToolStripMenuItem.Name = "StartConvertToolStripMenuItem"
        Me.StartConvertToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.StartConvertToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.StartConvertToolStripMenuItem.Text = "Start converting"
        '
        'StopConvertToolStripMenuItem
        '
        Me.StopConvertToolStripMenuItem.Enabled = False
        Me.StopConvertToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.StopConvertToolStripMenuItem.Image = My.Resources.Resources.recording_stop
        Me.StopConvertToolStripMenuItem.Name = "StopConvertToolStripMenuItem"
        Me.StopConvertToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.StopConvertToolStripMenuItem.Text = "Stop converting"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(168, 6)
        '
        'FileInformationToolStripMenuItem
        '
        Me.FileInformationToolStripMenuItem.Enabled = False
        Me.FileInformationToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.FileInformationToolStripMenuItem.Image = My.Resources.Resources.video_info_time
        Me.FileInformationToolStripMenuItem.Name = "FileInformationToolStripMenuItem"
        Me.FileInformationToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.FileInformationToolStripMenuItem.Text = "File information..."
        '
        'OpenFolderToolStripMenuItem
        '
        Me.OpenFolderToolStripMenuItem.ForeColor = System.Drawing.Color.Gainsboro
        Me.OpenFolderToolStripMenuItem.Image = My.Resources.Resources.browser
        Me.OpenFolderToolStripMenuItem.Name = "OpenFolderToolStripMenuItem"
        Me.OpenFolderToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.OpenFolderToolStripMenuItem.Text = "Open folder"
        '
        'PanelContainer
        '
        Me.PanelContainer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelContainer.Controls.Add(Me.UC_Scrollbar1)
        Me.PanelContainer.Controls.Add(Me.PanelConvertItems)
        Me.PanelContainer.Location = New System.Drawing.Point(6, 22)
        Me.PanelContainer.Name = "PanelContainer"
        Me.PanelContainer.Size = New System.Drawing.Size(697, 385)
        Me.PanelContainer.TabIndex = 57
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.BackgroundImage = My.Resources.Resources.selectFolder1
        Me.btnBrowse.Location = New System.Drawing.Point(406, 508)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(18, 18)
        Me.btnBrowse.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnBrowse.TabIndex = 27
        Me.btnBrowse.TabStop = False
        '
        'Ctl_profile1
        '
        Me.Ctl_profile1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Ctl_profile1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Ctl_profile1.CurrentProfileInfo = Nothing
        Me.Ctl_profile1.CurrentProfileLeft = Nothing
        Me.Ctl_profile1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_profile1.Location = New System.Drawing.Point(61, 462)
        Me.Ctl_profile1.Name = "Ctl_profile1"
        Me.Ctl_profile1.ProfileLeftHeigh = 0
        Me.Ctl_profile1.Showed = False
        Me.Ctl_profile1.Size = New System.Drawing.Size(566, 14)
        Me.Ctl_profile1.TabIndex = 0
        '
        'ctl_line_bottom
        '
        Me.ctl_line_bottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctl_line_bottom.BackColor = System.Drawing.Color.Transparent
        Me.ctl_line_bottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctl_line_bottom.Location = New System.Drawing.Point(5, 536)
        Me.ctl_line_bottom.Name = "ctl_line_bottom"
        Me.ctl_line_bottom.Size = New System.Drawing.Size(700, 3)
        Me.ctl_line_bottom.TabIndex = 62
        '
        'Ctl_line2
        '
        Me.Ctl_line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_line2.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_line2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_line2.Location = New System.Drawing.Point(5, 423)
        Me.Ctl_line2.Name = "Ctl_line2"
        Me.Ctl_line2.Size = New System.Drawing.Size(700, 3)
        Me.Ctl_line2.TabIndex = 61
        '
        'Ctl_line1
        '
        Me.Ctl_line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_line1.BackColor = System.Drawing.Color.Transparent
        Me.Ctl_line1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_line1.Location = New System.Drawing.Point(5, 10)
        Me.Ctl_line1.Name = "Ctl_line1"
        Me.Ctl_line1.Size = New System.Drawing.Size(700, 3)
        Me.Ctl_line1.TabIndex = 60
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Image = My.Resources.Resources.btn_remove_normal
        Me.btnClear.IsEnabled = False
        Me.btnClear.Location = New System.Drawing.Point(234, 431)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.MaximumSize = New System.Drawing.Size(300, 24)
        Me.btnClear.MinimumSize = New System.Drawing.Size(85, 24)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(95, 24)
        Me.btnClear.TabIndex = 59
        Me.btnClear.Title = "Clear"
        '
        'UC_Scrollbar1
        '
        Me.UC_Scrollbar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UC_Scrollbar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.UC_Scrollbar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UC_Scrollbar1.LargeChange = 50
        Me.UC_Scrollbar1.Location = New System.Drawing.Point(678, 0)
        Me.UC_Scrollbar1.Maximum = 100
        Me.UC_Scrollbar1.Minimum = 0
        Me.UC_Scrollbar1.Name = "UC_Scrollbar1"
        Me.UC_Scrollbar1.Size = New System.Drawing.Size(19, 385)
        Me.UC_Scrollbar1.TabIndex = 56
        Me.UC_Scrollbar1.Value = 0
        Me.UC_Scrollbar1.Visible = False
        '
        'cbShutdownAfterConverting
        '
        Me.cbShutdownAfterConverting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbShutdownAfterConverting.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbShutdownAfterConverting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbShutdownAfterConverting.Location = New System.Drawing.Point(487, 545)
        Me.cbShutdownAfterConverting.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbShutdownAfterConverting.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbShutdownAfterConverting.Name = "cbShutdownAfterConverting"
        Me.cbShutdownAfterConverting.Size = New System.Drawing.Size(210, 17)
        Me.cbShutdownAfterConverting.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbShutdownAfterConverting.TabIndex = 54
        Me.cbShutdownAfterConverting.Title = "Shut down computer after conversion"
        '
        'cbMergeToOneFile
        '
        Me.cbMergeToOneFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbMergeToOneFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbMergeToOneFile.Enabled = False
        Me.cbMergeToOneFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMergeToOneFile.Location = New System.Drawing.Point(569, 431)
        Me.cbMergeToOneFile.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbMergeToOneFile.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbMergeToOneFile.Name = "cbMergeToOneFile"
        Me.cbMergeToOneFile.Size = New System.Drawing.Size(118, 17)
        Me.cbMergeToOneFile.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbMergeToOneFile.TabIndex = 53
        Me.cbMergeToOneFile.Title = "Merge into one file"
        '
        'Ctl_profile_combobox1
        '
        Me.Ctl_profile_combobox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_profile_combobox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_profile_combobox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ctl_profile_combobox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_profile_combobox1.Location = New System.Drawing.Point(61, 476)
        Me.Ctl_profile_combobox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Ctl_profile_combobox1.Name = "Ctl_profile_combobox1"
        Me.Ctl_profile_combobox1.Preset = Nothing
        Me.Ctl_profile_combobox1.Profile = Nothing
        Me.Ctl_profile_combobox1.Size = New System.Drawing.Size(365, 24)
        Me.Ctl_profile_combobox1.TabIndex = 51
        '
        'progressTotal
        '
        Me.progressTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressTotal.BackColor = System.Drawing.Color.Transparent
        Me.progressTotal.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.progressTotal.Location = New System.Drawing.Point(7, 409)
        Me.progressTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.progressTotal.Max = 100
        Me.progressTotal.Min = 0
        Me.progressTotal.Name = "progressTotal"
        Me.progressTotal.Size = New System.Drawing.Size(682, 7)
        Me.progressTotal.TabIndex = 32
        Me.progressTotal.Value = 0
        Me.progressTotal.Visible = False
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRemove.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Image = My.Resources.Resources.btn_remove_normal
        Me.btnRemove.IsEnabled = False
        Me.btnRemove.Location = New System.Drawing.Point(127, 431)
        Me.btnRemove.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRemove.MaximumSize = New System.Drawing.Size(300, 24)
        Me.btnRemove.MinimumSize = New System.Drawing.Size(85, 24)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(101, 24)
        Me.btnRemove.TabIndex = 45
        Me.btnRemove.Title = "Remove"
        '
        'btnVideoEdit
        '
        Me.btnVideoEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnVideoEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnVideoEdit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVideoEdit.Image = My.Resources.Resources.btn_edit_normal
        Me.btnVideoEdit.IsEnabled = False
        Me.btnVideoEdit.Location = New System.Drawing.Point(335, 431)
        Me.btnVideoEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnVideoEdit.MaximumSize = New System.Drawing.Size(300, 24)
        Me.btnVideoEdit.MinimumSize = New System.Drawing.Size(85, 24)
        Me.btnVideoEdit.Name = "btnVideoEdit"
        Me.btnVideoEdit.Size = New System.Drawing.Size(114, 24)
        Me.btnVideoEdit.TabIndex = 47
        Me.btnVideoEdit.Title = "Video Edit"
        '
        'btnConvert
        '
        Me.btnConvert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConvert.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnConvert.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvert.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnConvert.IsAutoSize = False
        Me.btnConvert.isEnabled = False
        Me.btnConvert.Location = New System.Drawing.Point(531, 475)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(158, 52)
        Me.btnConvert.TabIndex = 43
        Me.btnConvert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnConvert.TextFont = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvert.Title = "Start"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Image = My.Resources.Resources.btn_add_normal
        Me.btnAdd.IsEnabled = True
        Me.btnAdd.Location = New System.Drawing.Point(17, 431)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAdd.MaximumSize = New System.Drawing.Size(300, 24)
        Me.btnAdd.MinimumSize = New System.Drawing.Size(85, 24)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(95, 24)
        Me.btnAdd.TabIndex = 44
        Me.btnAdd.Title = "Add"
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOpen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOpen.IsAutoSize = True
        Me.btnOpen.isEnabled = True
        Me.btnOpen.Location = New System.Drawing.Point(432, 504)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 24)
        Me.btnOpen.TabIndex = 42
        Me.btnOpen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOpen.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.Title = "Open"
        '
        'btnSetting
        '
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSetting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnSetting.IsAutoSize = True
        Me.btnSetting.isEnabled = True
        Me.btnSetting.Location = New System.Drawing.Point(432, 476)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(75, 24)
        Me.btnSetting.TabIndex = 41
        Me.btnSetting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSetting.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetting.Title = "Settings"
        '
        'txtOutput
        '
        Me.txtOutput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOutput.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtOutput.Content = ""
        Me.txtOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutput.isReadOnly = True
        Me.txtOutput.Location = New System.Drawing.Point(61, 505)
        Me.txtOutput.MaxLength = 32767
        Me.txtOutput.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtOutput.Multiline = False
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.ShowBorder = True
        Me.txtOutput.Size = New System.Drawing.Size(365, 24)
        Me.txtOutput.TabIndex = 50
        Me.txtOutput.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'PanelConvert
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.Ctl_profile1)
        Me.Controls.Add(Me.ctl_line_bottom)
        Me.Controls.Add(Me.Ctl_line2)
        Me.Controls.Add(Me.Ctl_line1)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.PanelContainer)
        Me.Controls.Add(Me.cbShutdownAfterConverting)
        Me.Controls.Add(Me.cbMergeToOneFile)
        Me.Controls.Add(Me.Ctl_profile_combobox1)
        Me.Controls.Add(Me.progressTotal)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnVideoEdit)
        Me.Controls.Add(Me.btnConvert)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnSetting)
        Me.Controls.Add(Me.lblProfile)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.lblConvert_Output)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtOutput)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelConvert"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.ContextMenuStrip_Convert.ResumeLayout(False)
        Me.PanelContainer.ResumeLayout(False)
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents btnBrowse As System.Windows.Forms.PictureBox
    Private WithEvents lblProfile As System.Windows.Forms.Label
    Private WithEvents lblOutput As System.Windows.Forms.Label
    Private WithEvents lblConvert_Output As System.Windows.Forms.Label
    Private WithEvents progressTotal As EpisodeDownloader.ctl_progressbar
    Private WithEvents btnSetting As EpisodeDownloader.ctl_button
    Private WithEvents btnOpen As EpisodeDownloader.ctl_button
    Private WithEvents btnConvert As EpisodeDownloader.ctl_button
    Private WithEvents btnAdd As EpisodeDownloader.ctl_convert_button
    Private WithEvents btnRemove As EpisodeDownloader.ctl_convert_button
    Private WithEvents txtOutput As EpisodeDownloader.ctl_textbox
    Private WithEvents Ctl_profile_combobox1 As EpisodeDownloader.ctl_profile_combobox
    Private WithEvents PanelConvertItems As System.Windows.Forms.Panel
    Private WithEvents cbMergeToOneFile As EpisodeDownloader.ctl_checkbox
    Private WithEvents btnVideoEdit As EpisodeDownloader.ctl_convert_button
    Private WithEvents Ctl_profile1 As EpisodeDownloader.ctl_profile
    Friend WithEvents cbShutdownAfterConverting As EpisodeDownloader.ctl_checkbox
    Private WithEvents UC_Scrollbar1 As EpisodeDownloader.UC_Scrollbar
    Friend WithEvents PanelContainer As System.Windows.Forms.Panel
    Private WithEvents btnClear As EpisodeDownloader.ctl_convert_button
    Friend WithEvents ContextMenuStrip_Convert As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartConvertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopConvertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctl_line1 As EpisodeDownloader.ctl_line
    Friend WithEvents Ctl_line2 As EpisodeDownloader.ctl_line
    Friend WithEvents ctl_line_bottom As ctl_line
End Class
