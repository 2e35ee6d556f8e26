<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelSearch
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
        Me.components = New System.ComponentModel.Container()
        Me.lblPage = New System.Windows.Forms.Label()
        Me.PanelSearchKey = New System.Windows.Forms.Panel()
        Me.PicLoading = New System.Windows.Forms.PictureBox()
        Me.ctl_search_type = New EpisodeDownloader.ctl_search_type()
        Me.txtKey = New EpisodeDownloader.ctl_textbox()
        Me.Panel_SearchResult = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblShowEpisodes = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOptions = New System.Windows.Forms.PictureBox()
        Me.lblOr = New System.Windows.Forms.Label()
        Me.cmbEpisodeCat = New EpisodeDownloader.ctl_combox()
        Me.ctl_line_bottom = New EpisodeDownloader.ctl_line()
        Me.ctl_line_top = New EpisodeDownloader.ctl_line()
        Me.UC_Scrollbar1 = New EpisodeDownloader.UC_Scrollbar()
        Me.cmbEpisodeAZ = New EpisodeDownloader.ctl_combox()
        Me.btnDownloadAllVideos = New EpisodeDownloader.ctl_button()
        Me.btnSearch = New EpisodeDownloader.ctl_button()
        Me.PanelSearchKey.SuspendLayout()
        CType(Me.PicLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblPage.Location = New System.Drawing.Point(17, 424)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(0, 13)
        Me.lblPage.TabIndex = 22
        '
        'PanelSearchKey
        '
        Me.PanelSearchKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSearchKey.Controls.Add(Me.PicLoading)
        Me.PanelSearchKey.Controls.Add(Me.ctl_search_type)
        Me.PanelSearchKey.Controls.Add(Me.txtKey)
        Me.PanelSearchKey.Location = New System.Drawing.Point(15, 3)
        Me.PanelSearchKey.Name = "PanelSearchKey"
        Me.PanelSearchKey.Size = New System.Drawing.Size(580, 30)
        Me.PanelSearchKey.TabIndex = 20
        '
        'PicLoading
        '
        Me.PicLoading.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicLoading.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.PicLoading.Image = My.Resources.Resources.loading
        Me.PicLoading.Location = New System.Drawing.Point(454, 3)
        Me.PicLoading.Name = "PicLoading"
        Me.PicLoading.Size = New System.Drawing.Size(24, 24)
        Me.PicLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLoading.TabIndex = 22
        Me.PicLoading.TabStop = False
        '
        'ctl_search_type
        '
        Me.ctl_search_type.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctl_search_type.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ctl_search_type.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ctl_search_type.Location = New System.Drawing.Point(479, 3)
        Me.ctl_search_type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ctl_search_type.Name = "ctl_search_type"
        Me.ctl_search_type.SearchType = EpisodeDownloader.SearchType.Video
        Me.ctl_search_type.Size = New System.Drawing.Size(99, 24)
        Me.ctl_search_type.TabIndex = 17
        Me.ctl_search_type.Visible = False
        '
        'txtKey
        '
        Me.txtKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtKey.Content = ""
        Me.txtKey.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtKey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey.isReadOnly = False
        Me.txtKey.Location = New System.Drawing.Point(0, 0)
        Me.txtKey.MaxLength = 32767
        Me.txtKey.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtKey.Multiline = False
        Me.txtKey.Name = "txtKey"
        Me.txtKey.ShowBorder = True
        Me.txtKey.Size = New System.Drawing.Size(580, 30)
        Me.txtKey.TabIndex = 16
        Me.txtKey.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Panel_SearchResult
        '
        Me.Panel_SearchResult.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_SearchResult.AutoScroll = True
        Me.Panel_SearchResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Panel_SearchResult.Location = New System.Drawing.Point(5, 49)
        Me.Panel_SearchResult.Name = "Panel_SearchResult"
        Me.Panel_SearchResult.Size = New System.Drawing.Size(705, 469)
        Me.Panel_SearchResult.TabIndex = 27
        '
        'lblShowEpisodes
        '
        Me.lblShowEpisodes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblShowEpisodes.AutoEllipsis = True
        Me.lblShowEpisodes.AutoSize = True
        Me.lblShowEpisodes.ForeColor = System.Drawing.Color.Gray
        Me.lblShowEpisodes.Location = New System.Drawing.Point(2, 541)
        Me.lblShowEpisodes.Name = "lblShowEpisodes"
        Me.lblShowEpisodes.Size = New System.Drawing.Size(82, 13)
        Me.lblShowEpisodes.TabIndex = 31
        Me.lblShowEpisodes.Text = "Show episodes:"
        '
        'btnOptions
        '
        Me.btnOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOptions.BackColor = System.Drawing.Color.Transparent
        Me.btnOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOptions.Image = My.Resources.Resources.option1
        Me.btnOptions.Location = New System.Drawing.Point(680, 13)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(12, 12)
        Me.btnOptions.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnOptions.TabIndex = 32
        Me.btnOptions.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnOptions, "Advanced Search")
        '
        'lblOr
        '
        Me.lblOr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOr.AutoEllipsis = True
        Me.lblOr.AutoSize = True
        Me.lblOr.ForeColor = System.Drawing.Color.Gray
        Me.lblOr.Location = New System.Drawing.Point(187, 544)
        Me.lblOr.Name = "lblOr"
        Me.lblOr.Size = New System.Drawing.Size(19, 13)
        Me.lblOr.TabIndex = 36
        Me.lblOr.Text = "Or"
        '
        'cmbEpisodeCat
        '
        Me.cmbEpisodeCat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbEpisodeCat.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cmbEpisodeCat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEpisodeCat.Location = New System.Drawing.Point(213, 536)
        Me.cmbEpisodeCat.Name = "cmbEpisodeCat"
        Me.cmbEpisodeCat.SelectedIndex = -1
        Me.cmbEpisodeCat.Size = New System.Drawing.Size(160, 25)
        Me.cmbEpisodeCat.TabIndex = 35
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
        Me.ctl_line_bottom.TabIndex = 34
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
        Me.ctl_line_top.TabIndex = 33
        '
        'UC_Scrollbar1
        '
        Me.UC_Scrollbar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UC_Scrollbar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.UC_Scrollbar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UC_Scrollbar1.LargeChange = 50
        Me.UC_Scrollbar1.Location = New System.Drawing.Point(690, 45)
        Me.UC_Scrollbar1.Maximum = 100
        Me.UC_Scrollbar1.Minimum = 0
        Me.UC_Scrollbar1.Name = "UC_Scrollbar1"
        Me.UC_Scrollbar1.Size = New System.Drawing.Size(26, 478)
        Me.UC_Scrollbar1.TabIndex = 0
        Me.UC_Scrollbar1.Value = 0
        '
        'cmbEpisodeAZ
        '
        Me.cmbEpisodeAZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbEpisodeAZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cmbEpisodeAZ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEpisodeAZ.Location = New System.Drawing.Point(88, 536)
        Me.cmbEpisodeAZ.Name = "cmbEpisodeAZ"
        Me.cmbEpisodeAZ.SelectedIndex = -1
        Me.cmbEpisodeAZ.Size = New System.Drawing.Size(80, 25)
        Me.cmbEpisodeAZ.TabIndex = 30
        '
        'btnDownloadAllVideos
        '
        Me.btnDownloadAllVideos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownloadAllVideos.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDownloadAllVideos.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnDownloadAllVideos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDownloadAllVideos.IsAutoSize = True
        Me.btnDownloadAllVideos.isEnabled = True
        Me.btnDownloadAllVideos.Location = New System.Drawing.Point(564, 533)
        Me.btnDownloadAllVideos.Name = "btnDownloadAllVideos"
        Me.btnDownloadAllVideos.Size = New System.Drawing.Size(139, 29)
        Me.btnDownloadAllVideos.TabIndex = 29
        Me.btnDownloadAllVideos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDownloadAllVideos.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnDownloadAllVideos.Title = "Download All Videos"
        '
        'btnSearch
        '
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.IsAutoSize = True
        Me.btnSearch.isEnabled = True
        Me.btnSearch.Location = New System.Drawing.Point(599, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 27)
        Me.btnSearch.TabIndex = 28
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSearch.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnSearch.Title = "Search"
        '
        'PanelSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.lblOr)
        Me.Controls.Add(Me.cmbEpisodeCat)
        Me.Controls.Add(Me.ctl_line_bottom)
        Me.Controls.Add(Me.ctl_line_top)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.UC_Scrollbar1)
        Me.Controls.Add(Me.lblShowEpisodes)
        Me.Controls.Add(Me.cmbEpisodeAZ)
        Me.Controls.Add(Me.btnDownloadAllVideos)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.Panel_SearchResult)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.PanelSearchKey)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelSearch"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.PanelSearchKey.ResumeLayout(False)
        Me.PanelSearchKey.PerformLayout()
        CType(Me.PicLoading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents PanelSearchKey As System.Windows.Forms.Panel
    Private WithEvents PicLoading As System.Windows.Forms.PictureBox
    Private WithEvents lblPage As System.Windows.Forms.Label
    Private WithEvents Panel_SearchResult As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents UC_Scrollbar1 As UC_Scrollbar
    Private WithEvents btnSearch As ctl_button
    Private WithEvents btnDownloadAllVideos As ctl_button
    Friend WithEvents cmbEpisodeAZ As ctl_combox
    Friend WithEvents lblShowEpisodes As System.Windows.Forms.Label
    Friend WithEvents txtKey As ctl_textbox
    Friend WithEvents ctl_search_type As ctl_search_type
    Friend WithEvents btnOptions As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ctl_line_top As ctl_line
    Friend WithEvents ctl_line_bottom As ctl_line
    Friend WithEvents cmbEpisodeCat As ctl_combox
    Friend WithEvents lblOr As System.Windows.Forms.Label

End Class
