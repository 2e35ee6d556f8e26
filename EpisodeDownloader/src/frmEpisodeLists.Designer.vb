<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEpisodeLists
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.Panel_EpisodeLists = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblAnimefreakGenre = New System.Windows.Forms.Label()
        Me.lblAnimefreakEpisodeCounts = New System.Windows.Forms.Label()
        Me.lblAnimefreakAgeRating = New System.Windows.Forms.Label()
        Me.PanelAnimefreakDetail = New System.Windows.Forms.Panel()
        Me.lblAnimefreakCategory = New System.Windows.Forms.Label()
        Me.PanelYouTubeDetail = New System.Windows.Forms.Panel()
        Me.lblYouTubeSubscribers = New System.Windows.Forms.Label()
        Me.lblYouTubeDesc = New System.Windows.Forms.Label()
        Me.lblYouTubeEpisodeCount = New System.Windows.Forms.Label()
        Me.lblYouTubeYear = New System.Windows.Forms.Label()
        Me.lblYouTubeCategory = New System.Windows.Forms.Label()
        Me.lblSeasons = New System.Windows.Forms.Label()
        Me.TimerOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.btnResize = New System.Windows.Forms.PictureBox()
        Me.ctl_line_top = New EpisodeDownloader.ctl_line()
        Me.cmbYouTubeSeasons = New EpisodeDownloader.ctl_combox()
        Me.cbCheckAll = New EpisodeDownloader.ctl_checkbox()
        Me.UC_Scrollbar1 = New EpisodeDownloader.UC_Scrollbar()
        Me.btnDownloadChecked = New EpisodeDownloader.ctl_button()
        Me.btnClose = New EpisodeDownloader.ctl_button()
        Me.MyForm1 = New EpisodeDownloader.myForm()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAnimefreakDetail.SuspendLayout()
        Me.PanelYouTubeDetail.SuspendLayout()
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picImage
        '
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picImage.Image = My.Resources.Resources.noPic
        Me.picImage.Location = New System.Drawing.Point(13, 89)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(227, 128)
        Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImage.TabIndex = 144
        Me.picImage.TabStop = False
        '
        'Panel_EpisodeLists
        '
        Me.Panel_EpisodeLists.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel_EpisodeLists.AutoScroll = True
        Me.Panel_EpisodeLists.Location = New System.Drawing.Point(250, 89)
        Me.Panel_EpisodeLists.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_EpisodeLists.Name = "Panel_EpisodeLists"
        Me.Panel_EpisodeLists.Size = New System.Drawing.Size(684, 584)
        Me.Panel_EpisodeLists.TabIndex = 145
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(13, 52)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(227, 13)
        Me.lblTitle.TabIndex = 147
        Me.lblTitle.Text = "Detective Conan"
        '
        'lblAnimefreakGenre
        '
        Me.lblAnimefreakGenre.AutoEllipsis = True
        Me.lblAnimefreakGenre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnimefreakGenre.ForeColor = System.Drawing.Color.Gray
        Me.lblAnimefreakGenre.Location = New System.Drawing.Point(8, 70)
        Me.lblAnimefreakGenre.Name = "lblAnimefreakGenre"
        Me.lblAnimefreakGenre.Size = New System.Drawing.Size(216, 35)
        Me.lblAnimefreakGenre.TabIndex = 148
        Me.lblAnimefreakGenre.Text = "Genre:"
        '
        'lblAnimefreakEpisodeCounts
        '
        Me.lblAnimefreakEpisodeCounts.AutoEllipsis = True
        Me.lblAnimefreakEpisodeCounts.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnimefreakEpisodeCounts.ForeColor = System.Drawing.Color.Gray
        Me.lblAnimefreakEpisodeCounts.Location = New System.Drawing.Point(8, 4)
        Me.lblAnimefreakEpisodeCounts.Name = "lblAnimefreakEpisodeCounts"
        Me.lblAnimefreakEpisodeCounts.Size = New System.Drawing.Size(216, 13)
        Me.lblAnimefreakEpisodeCounts.TabIndex = 149
        Me.lblAnimefreakEpisodeCounts.Text = "Episodes:"
        '
        'lblAnimefreakAgeRating
        '
        Me.lblAnimefreakAgeRating.AutoEllipsis = True
        Me.lblAnimefreakAgeRating.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnimefreakAgeRating.ForeColor = System.Drawing.Color.Gray
        Me.lblAnimefreakAgeRating.Location = New System.Drawing.Point(8, 26)
        Me.lblAnimefreakAgeRating.Name = "lblAnimefreakAgeRating"
        Me.lblAnimefreakAgeRating.Size = New System.Drawing.Size(216, 13)
        Me.lblAnimefreakAgeRating.TabIndex = 151
        Me.lblAnimefreakAgeRating.Text = "Age Rating:"
        '
        'PanelAnimefreakDetail
        '
        Me.PanelAnimefreakDetail.Controls.Add(Me.lblAnimefreakCategory)
        Me.PanelAnimefreakDetail.Controls.Add(Me.lblAnimefreakEpisodeCounts)
        Me.PanelAnimefreakDetail.Controls.Add(Me.lblAnimefreakGenre)
        Me.PanelAnimefreakDetail.Controls.Add(Me.lblAnimefreakAgeRating)
        Me.PanelAnimefreakDetail.Location = New System.Drawing.Point(11, 447)
        Me.PanelAnimefreakDetail.Name = "PanelAnimefreakDetail"
        Me.PanelAnimefreakDetail.Size = New System.Drawing.Size(233, 115)
        Me.PanelAnimefreakDetail.TabIndex = 153
        '
        'lblAnimefreakCategory
        '
        Me.lblAnimefreakCategory.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnimefreakCategory.ForeColor = System.Drawing.Color.Gray
        Me.lblAnimefreakCategory.Location = New System.Drawing.Point(8, 48)
        Me.lblAnimefreakCategory.Name = "lblAnimefreakCategory"
        Me.lblAnimefreakCategory.Size = New System.Drawing.Size(216, 13)
        Me.lblAnimefreakCategory.TabIndex = 152
        Me.lblAnimefreakCategory.Text = "Category:"
        '
        'PanelYouTubeDetail
        '
        Me.PanelYouTubeDetail.Controls.Add(Me.lblYouTubeSubscribers)
        Me.PanelYouTubeDetail.Controls.Add(Me.lblYouTubeDesc)
        Me.PanelYouTubeDetail.Controls.Add(Me.lblYouTubeEpisodeCount)
        Me.PanelYouTubeDetail.Controls.Add(Me.lblYouTubeYear)
        Me.PanelYouTubeDetail.Controls.Add(Me.lblYouTubeCategory)
        Me.PanelYouTubeDetail.Location = New System.Drawing.Point(11, 222)
        Me.PanelYouTubeDetail.Name = "PanelYouTubeDetail"
        Me.PanelYouTubeDetail.Size = New System.Drawing.Size(233, 319)
        Me.PanelYouTubeDetail.TabIndex = 155
        '
        'lblYouTubeSubscribers
        '
        Me.lblYouTubeSubscribers.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYouTubeSubscribers.ForeColor = System.Drawing.Color.Gray
        Me.lblYouTubeSubscribers.Location = New System.Drawing.Point(8, 70)
        Me.lblYouTubeSubscribers.Name = "lblYouTubeSubscribers"
        Me.lblYouTubeSubscribers.Size = New System.Drawing.Size(216, 13)
        Me.lblYouTubeSubscribers.TabIndex = 153
        Me.lblYouTubeSubscribers.Text = "Subscribers:"
        '
        'lblYouTubeDesc
        '
        Me.lblYouTubeDesc.AutoEllipsis = True
        Me.lblYouTubeDesc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYouTubeDesc.ForeColor = System.Drawing.Color.Gray
        Me.lblYouTubeDesc.Location = New System.Drawing.Point(8, 92)
        Me.lblYouTubeDesc.Name = "lblYouTubeDesc"
        Me.lblYouTubeDesc.Size = New System.Drawing.Size(216, 215)
        Me.lblYouTubeDesc.TabIndex = 152
        Me.lblYouTubeDesc.Text = "Description:"
        '
        'lblYouTubeEpisodeCount
        '
        Me.lblYouTubeEpisodeCount.AutoEllipsis = True
        Me.lblYouTubeEpisodeCount.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYouTubeEpisodeCount.ForeColor = System.Drawing.Color.Gray
        Me.lblYouTubeEpisodeCount.Location = New System.Drawing.Point(8, 4)
        Me.lblYouTubeEpisodeCount.Name = "lblYouTubeEpisodeCount"
        Me.lblYouTubeEpisodeCount.Size = New System.Drawing.Size(216, 13)
        Me.lblYouTubeEpisodeCount.TabIndex = 149
        Me.lblYouTubeEpisodeCount.Text = "Episodes:"
        '
        'lblYouTubeYear
        '
        Me.lblYouTubeYear.AutoEllipsis = True
        Me.lblYouTubeYear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYouTubeYear.ForeColor = System.Drawing.Color.Gray
        Me.lblYouTubeYear.Location = New System.Drawing.Point(8, 26)
        Me.lblYouTubeYear.Name = "lblYouTubeYear"
        Me.lblYouTubeYear.Size = New System.Drawing.Size(216, 13)
        Me.lblYouTubeYear.TabIndex = 151
        Me.lblYouTubeYear.Text = "Year:"
        '
        'lblYouTubeCategory
        '
        Me.lblYouTubeCategory.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYouTubeCategory.ForeColor = System.Drawing.Color.Gray
        Me.lblYouTubeCategory.Location = New System.Drawing.Point(8, 48)
        Me.lblYouTubeCategory.Name = "lblYouTubeCategory"
        Me.lblYouTubeCategory.Size = New System.Drawing.Size(216, 13)
        Me.lblYouTubeCategory.TabIndex = 150
        Me.lblYouTubeCategory.Text = "Category:"
        '
        'lblSeasons
        '
        Me.lblSeasons.AutoSize = True
        Me.lblSeasons.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeasons.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSeasons.Location = New System.Drawing.Point(250, 52)
        Me.lblSeasons.Name = "lblSeasons"
        Me.lblSeasons.Size = New System.Drawing.Size(57, 13)
        Me.lblSeasons.TabIndex = 156
        Me.lblSeasons.Text = "Seasons:"
        '
        'TimerOpacity
        '
        Me.TimerOpacity.Interval = 1
        '
        'btnResize
        '
        Me.btnResize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResize.BackColor = System.Drawing.Color.Transparent
        Me.btnResize.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.btnResize.Image = My.Resources.Resources.resize
        Me.btnResize.Location = New System.Drawing.Point(929, 709)
        Me.btnResize.Name = "btnResize"
        Me.btnResize.Size = New System.Drawing.Size(8, 8)
        Me.btnResize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btnResize.TabIndex = 159
        Me.btnResize.TabStop = False
        Me.btnResize.Visible = False
        '
        'ctl_line_top
        '
        Me.ctl_line_top.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ctl_line_top.BackColor = System.Drawing.Color.Transparent
        Me.ctl_line_top.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctl_line_top.Location = New System.Drawing.Point(11, 79)
        Me.ctl_line_top.Name = "ctl_line_top"
        Me.ctl_line_top.Size = New System.Drawing.Size(912, 3)
        Me.ctl_line_top.TabIndex = 158
        '
        'cmbYouTubeSeasons
        '
        Me.cmbYouTubeSeasons.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.cmbYouTubeSeasons.Enabled = False
        Me.cmbYouTubeSeasons.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbYouTubeSeasons.Location = New System.Drawing.Point(313, 48)
        Me.cmbYouTubeSeasons.Name = "cmbYouTubeSeasons"
        Me.cmbYouTubeSeasons.SelectedIndex = -1
        Me.cmbYouTubeSeasons.Size = New System.Drawing.Size(365, 25)
        Me.cmbYouTubeSeasons.TabIndex = 157
        '
        'cbCheckAll
        '
        Me.cbCheckAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbCheckAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbCheckAll.Enabled = False
        Me.cbCheckAll.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCheckAll.Location = New System.Drawing.Point(253, 689)
        Me.cbCheckAll.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbCheckAll.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbCheckAll.Name = "cbCheckAll"
        Me.cbCheckAll.Size = New System.Drawing.Size(71, 17)
        Me.cbCheckAll.Style = EpisodeDownloader.StyleType.CheckBox
        Me.cbCheckAll.TabIndex = 154
        Me.cbCheckAll.Title = "Check all"
        '
        'UC_Scrollbar1
        '
        Me.UC_Scrollbar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UC_Scrollbar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.UC_Scrollbar1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UC_Scrollbar1.LargeChange = 50
        Me.UC_Scrollbar1.Location = New System.Drawing.Point(910, 88)
        Me.UC_Scrollbar1.Maximum = 100
        Me.UC_Scrollbar1.Minimum = 0
        Me.UC_Scrollbar1.Name = "UC_Scrollbar1"
        Me.UC_Scrollbar1.Size = New System.Drawing.Size(26, 585)
        Me.UC_Scrollbar1.TabIndex = 146
        Me.UC_Scrollbar1.Value = 0
        Me.UC_Scrollbar1.Visible = False
        '
        'btnDownloadChecked
        '
        Me.btnDownloadChecked.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownloadChecked.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDownloadChecked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadChecked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnDownloadChecked.IsAutoSize = True
        Me.btnDownloadChecked.isEnabled = False
        Me.btnDownloadChecked.Location = New System.Drawing.Point(715, 687)
        Me.btnDownloadChecked.Name = "btnDownloadChecked"
        Me.btnDownloadChecked.Size = New System.Drawing.Size(132, 24)
        Me.btnDownloadChecked.TabIndex = 143
        Me.btnDownloadChecked.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDownloadChecked.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadChecked.Title = "Download checked"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnClose.IsAutoSize = True
        Me.btnClose.isEnabled = True
        Me.btnClose.Location = New System.Drawing.Point(853, 687)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 24)
        Me.btnClose.TabIndex = 137
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Title = "Close"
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
        Me.MyForm1.Size = New System.Drawing.Size(940, 720)
        Me.MyForm1.TabIndex = 142
        Me.MyForm1.Title = "Episode lists"
        '
        'frmEpisodeLists
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(940, 720)
        Me.Controls.Add(Me.btnResize)
        Me.Controls.Add(Me.ctl_line_top)
        Me.Controls.Add(Me.PanelAnimefreakDetail)
        Me.Controls.Add(Me.cmbYouTubeSeasons)
        Me.Controls.Add(Me.lblSeasons)
        Me.Controls.Add(Me.PanelYouTubeDetail)
        Me.Controls.Add(Me.cbCheckAll)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.UC_Scrollbar1)
        Me.Controls.Add(Me.Panel_EpisodeLists)
        Me.Controls.Add(Me.picImage)
        Me.Controls.Add(Me.btnDownloadChecked)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.MyForm1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "frmEpisodeLists"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Episode lists"
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAnimefreakDetail.ResumeLayout(False)
        Me.PanelYouTubeDetail.ResumeLayout(False)
        CType(Me.btnResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As EpisodeDownloader.ctl_button
    Friend WithEvents MyForm1 As EpisodeDownloader.myForm
    Friend WithEvents btnDownloadChecked As EpisodeDownloader.ctl_button
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Private WithEvents UC_Scrollbar1 As EpisodeDownloader.UC_Scrollbar
    Friend WithEvents Panel_EpisodeLists As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblAnimefreakEpisodeCounts As System.Windows.Forms.Label
    Friend WithEvents lblAnimefreakGenre As System.Windows.Forms.Label
    Friend WithEvents lblAnimefreakAgeRating As System.Windows.Forms.Label
    Friend WithEvents PanelAnimefreakDetail As System.Windows.Forms.Panel
    Friend WithEvents cbCheckAll As EpisodeDownloader.ctl_checkbox
    Friend WithEvents PanelYouTubeDetail As System.Windows.Forms.Panel
    Friend WithEvents lblYouTubeEpisodeCount As System.Windows.Forms.Label
    Friend WithEvents lblYouTubeYear As System.Windows.Forms.Label
    Friend WithEvents lblYouTubeCategory As System.Windows.Forms.Label
    Friend WithEvents lblYouTubeDesc As System.Windows.Forms.Label
    Friend WithEvents lblAnimefreakCategory As System.Windows.Forms.Label
    Friend WithEvents lblSeasons As System.Windows.Forms.Label
    Friend WithEvents cmbYouTubeSeasons As EpisodeDownloader.ctl_combox
    Friend WithEvents lblYouTubeSubscribers As System.Windows.Forms.Label
    Friend WithEvents TimerOpacity As System.Windows.Forms.Timer
    Friend WithEvents ctl_line_top As EpisodeDownloader.ctl_line
    Friend WithEvents btnResize As System.Windows.Forms.PictureBox
End Class
