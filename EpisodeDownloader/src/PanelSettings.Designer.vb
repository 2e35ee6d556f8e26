<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PanelSettings))
        Me.lblOutputDownload = New System.Windows.Forms.Label
        Me.lblOutputConvert = New System.Windows.Forms.Label
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.lblRecordSizeKB = New System.Windows.Forms.Label
        Me.pDownload = New System.Windows.Forms.Panel
        Me.lblRecommendCounts = New System.Windows.Forms.Label
        Me.nudDownloadMaximumSimultaneous = New ctl_numeric_up_down
        Me.lblMaximumDownloads = New System.Windows.Forms.Label
        Me.btnOpenDownloadOutput = New ctl_button
        Me.btnBrowserDownloadOutput = New ctl_button
        Me.txtDownloadOutput = New ctl_textbox
        Me.cbDownloadHideAdultWebsite = New ctl_checkbox
        Me.cbDownloadConfirmBeforeStopping = New ctl_checkbox
        Me.cbDownloadConfirmBeforeRemoving = New ctl_checkbox
        Me.cbDownloadAutomaticallyStart = New ctl_checkbox
        Me.lblDownload = New System.Windows.Forms.Label
        Me.Ctl_panel2 = New ctl_panel
        Me.pRecord = New System.Windows.Forms.Panel
        Me.cbRecordShowFoundMediaNotice = New ctl_checkbox
        Me.lblCommaSeparated = New System.Windows.Forms.Label
        Me.txtExcludeFileType = New ctl_textbox
        Me.cbRecordExcludeFileType = New ctl_checkbox
        Me.nudRecordAboveSize = New ctl_numeric_up_down
        Me.lblRecord = New System.Windows.Forms.Label
        Me.cbRecordAutomaticallyStart = New ctl_checkbox
        Me.Ctl_panel3 = New ctl_panel
        Me.pConvert = New System.Windows.Forms.Panel
        Me.btnOpenConvertOutput = New ctl_button
        Me.btnBrowserConvertOutput = New ctl_button
        Me.txtConvertOutput = New ctl_textbox
        Me.cbConvertPromptAfterConverting = New ctl_checkbox
        Me.lblConvert = New System.Windows.Forms.Label
        Me.cbConvertConfirmBeforeRemoving = New ctl_checkbox
        Me.cbConvertConfirmBeforeStopping = New ctl_checkbox
        Me.Ctl_panel4 = New ctl_panel
        Me.pGeneral = New System.Windows.Forms.Panel
        Me.cbGeneralShowShareButtons = New ctl_checkbox
        Me.picFlag = New System.Windows.Forms.PictureBox
        Me.lblGeneral = New System.Windows.Forms.Label
        Me.cbGeneralConfirmBeforeExiting = New ctl_checkbox
        Me.cbbLanguage = New ctl_combox
        Me.Ctl_panel1 = New ctl_panel
        Me.pDownload.SuspendLayout()
        Me.pRecord.SuspendLayout()
        Me.pConvert.SuspendLayout()
        Me.pGeneral.SuspendLayout()
        CType(Me.picFlag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOutputDownload
        '
        Me.lblOutputDownload.AutoEllipsis = True
        Me.lblOutputDownload.AutoSize = True
        Me.lblOutputDownload.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblOutputDownload.ForeColor = System.Drawing.Color.Silver
        Me.lblOutputDownload.Location = New System.Drawing.Point(32, 26)
        Me.lblOutputDownload.Name = "lblOutputDownload"
        Me.lblOutputDownload.Size = New System.Drawing.Size(45, 13)
        Me.lblOutputDownload.TabIndex = 0
        Me.lblOutputDownload.Text = "Output:"
        '
        'lblOutputConvert
        '
        Me.lblOutputConvert.AutoEllipsis = True
        Me.lblOutputConvert.AutoSize = True
        Me.lblOutputConvert.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblOutputConvert.ForeColor = System.Drawing.Color.Silver
        Me.lblOutputConvert.Location = New System.Drawing.Point(32, 25)
        Me.lblOutputConvert.Name = "lblOutputConvert"
        Me.lblOutputConvert.Size = New System.Drawing.Size(45, 13)
        Me.lblOutputConvert.TabIndex = 1
        Me.lblOutputConvert.Text = "Output:"
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblLanguage.ForeColor = System.Drawing.Color.Silver
        Me.lblLanguage.Location = New System.Drawing.Point(32, 71)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(58, 13)
        Me.lblLanguage.TabIndex = 141
        Me.lblLanguage.Text = "Language:"
        '
        'lblRecordSizeKB
        '
        Me.lblRecordSizeKB.AutoSize = True
        Me.lblRecordSizeKB.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblRecordSizeKB.ForeColor = System.Drawing.Color.Silver
        Me.lblRecordSizeKB.Location = New System.Drawing.Point(32, 97)
        Me.lblRecordSizeKB.Name = "lblRecordSizeKB"
        Me.lblRecordSizeKB.Size = New System.Drawing.Size(163, 13)
        Me.lblRecordSizeKB.TabIndex = 145
        Me.lblRecordSizeKB.Text = "Force detection above size (KB):"
        '
        'pDownload
        '
        Me.pDownload.Controls.Add(Me.lblRecommendCounts)
        Me.pDownload.Controls.Add(Me.nudDownloadMaximumSimultaneous)
        Me.pDownload.Controls.Add(Me.lblMaximumDownloads)
        Me.pDownload.Controls.Add(Me.btnOpenDownloadOutput)
        Me.pDownload.Controls.Add(Me.btnBrowserDownloadOutput)
        Me.pDownload.Controls.Add(Me.txtDownloadOutput)
        Me.pDownload.Controls.Add(Me.cbDownloadHideAdultWebsite)
        Me.pDownload.Controls.Add(Me.cbDownloadConfirmBeforeStopping)
        Me.pDownload.Controls.Add(Me.cbDownloadConfirmBeforeRemoving)
        Me.pDownload.Controls.Add(Me.cbDownloadAutomaticallyStart)
        Me.pDownload.Controls.Add(Me.lblDownload)
        Me.pDownload.Controls.Add(Me.lblOutputDownload)
        Me.pDownload.Controls.Add(Me.Ctl_panel2)
        Me.pDownload.Location = New System.Drawing.Point(23, 113)
        Me.pDownload.Name = "pDownload"
        Me.pDownload.Size = New System.Drawing.Size(660, 158)
        Me.pDownload.TabIndex = 157
        '
        'lblRecommendCounts
        '
        Me.lblRecommendCounts.AutoSize = True
        Me.lblRecommendCounts.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblRecommendCounts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblRecommendCounts.Location = New System.Drawing.Point(281, 133)
        Me.lblRecommendCounts.Name = "lblRecommendCounts"
        Me.lblRecommendCounts.Size = New System.Drawing.Size(219, 13)
        Me.lblRecommendCounts.TabIndex = 165
        Me.lblRecommendCounts.Text = "( the recommended value is 4/6 downloads )"
        '
        'nudDownloadMaximumSimultaneous
        '
        Me.nudDownloadMaximumSimultaneous.BackgroundImage = CType(resources.GetObject("nudDownloadMaximumSimultaneous.BackgroundImage"), System.Drawing.Image)
        Me.nudDownloadMaximumSimultaneous.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudDownloadMaximumSimultaneous.Increment = 1
        Me.nudDownloadMaximumSimultaneous.Location = New System.Drawing.Point(209, 128)
        Me.nudDownloadMaximumSimultaneous.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudDownloadMaximumSimultaneous.Max = 100
        Me.nudDownloadMaximumSimultaneous.Min = 1
        Me.nudDownloadMaximumSimultaneous.Name = "nudDownloadMaximumSimultaneous"
        Me.nudDownloadMaximumSimultaneous.Size = New System.Drawing.Size(66, 23)
        Me.nudDownloadMaximumSimultaneous.TabIndex = 164
        Me.nudDownloadMaximumSimultaneous.Value = 4
        '
        'lblMaximumDownloads
        '
        Me.lblMaximumDownloads.AutoSize = True
        Me.lblMaximumDownloads.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblMaximumDownloads.ForeColor = System.Drawing.Color.Silver
        Me.lblMaximumDownloads.Location = New System.Drawing.Point(32, 132)
        Me.lblMaximumDownloads.Name = "lblMaximumDownloads"
        Me.lblMaximumDownloads.Size = New System.Drawing.Size(174, 13)
        Me.lblMaximumDownloads.TabIndex = 163
        Me.lblMaximumDownloads.Text = "Maximum simultaneous downloads:"
        '
        'btnOpenDownloadOutput
        '
        Me.btnOpenDownloadOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDownloadOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOpenDownloadOutput.IsAutoSize = True
        Me.btnOpenDownloadOutput.isEnabled = True
        Me.btnOpenDownloadOutput.Location = New System.Drawing.Point(541, 22)
        Me.btnOpenDownloadOutput.Name = "btnOpenDownloadOutput"
        Me.btnOpenDownloadOutput.Size = New System.Drawing.Size(75, 22)
        Me.btnOpenDownloadOutput.TabIndex = 162
        Me.btnOpenDownloadOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOpenDownloadOutput.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDownloadOutput.Title = "Open"
        '
        'btnBrowserDownloadOutput
        '
        Me.btnBrowserDownloadOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowserDownloadOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnBrowserDownloadOutput.IsAutoSize = False
        Me.btnBrowserDownloadOutput.isEnabled = True
        Me.btnBrowserDownloadOutput.Location = New System.Drawing.Point(513, 22)
        Me.btnBrowserDownloadOutput.Name = "btnBrowserDownloadOutput"
        Me.btnBrowserDownloadOutput.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowserDownloadOutput.TabIndex = 161
        Me.btnBrowserDownloadOutput.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBrowserDownloadOutput.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowserDownloadOutput.Title = "..."
        '
        'txtDownloadOutput
        '
        Me.txtDownloadOutput.BackColor = System.Drawing.Color.Transparent
        Me.txtDownloadOutput.Content = ""
        Me.txtDownloadOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDownloadOutput.isReadOnly = True
        Me.txtDownloadOutput.Location = New System.Drawing.Point(83, 21)
        Me.txtDownloadOutput.MaxLength = 32767
        Me.txtDownloadOutput.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtDownloadOutput.Multiline = False
        Me.txtDownloadOutput.Name = "txtDownloadOutput"
        Me.txtDownloadOutput.ShowBorder = False
        Me.txtDownloadOutput.Size = New System.Drawing.Size(428, 24)
        Me.txtDownloadOutput.TabIndex = 160
        Me.txtDownloadOutput.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'cbDownloadHideAdultWebsite
        '
        Me.cbDownloadHideAdultWebsite.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbDownloadHideAdultWebsite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDownloadHideAdultWebsite.Location = New System.Drawing.Point(32, 110)
        Me.cbDownloadHideAdultWebsite.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbDownloadHideAdultWebsite.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbDownloadHideAdultWebsite.Name = "cbDownloadHideAdultWebsite"
        Me.cbDownloadHideAdultWebsite.Size = New System.Drawing.Size(149, 17)
        Me.cbDownloadHideAdultWebsite.Style = StyleType.CheckBox
        Me.cbDownloadHideAdultWebsite.TabIndex = 159
        Me.cbDownloadHideAdultWebsite.Title = "Don't show adult website"
        '
        'cbDownloadConfirmBeforeStopping
        '
        Me.cbDownloadConfirmBeforeStopping.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbDownloadConfirmBeforeStopping.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDownloadConfirmBeforeStopping.Location = New System.Drawing.Point(32, 89)
        Me.cbDownloadConfirmBeforeStopping.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbDownloadConfirmBeforeStopping.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbDownloadConfirmBeforeStopping.Name = "cbDownloadConfirmBeforeStopping"
        Me.cbDownloadConfirmBeforeStopping.Size = New System.Drawing.Size(194, 17)
        Me.cbDownloadConfirmBeforeStopping.Style = StyleType.CheckBox
        Me.cbDownloadConfirmBeforeStopping.TabIndex = 158
        Me.cbDownloadConfirmBeforeStopping.Title = "Confirm before stopping download"
        '
        'cbDownloadConfirmBeforeRemoving
        '
        Me.cbDownloadConfirmBeforeRemoving.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbDownloadConfirmBeforeRemoving.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDownloadConfirmBeforeRemoving.Location = New System.Drawing.Point(32, 68)
        Me.cbDownloadConfirmBeforeRemoving.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbDownloadConfirmBeforeRemoving.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbDownloadConfirmBeforeRemoving.Name = "cbDownloadConfirmBeforeRemoving"
        Me.cbDownloadConfirmBeforeRemoving.Size = New System.Drawing.Size(225, 17)
        Me.cbDownloadConfirmBeforeRemoving.Style = StyleType.CheckBox
        Me.cbDownloadConfirmBeforeRemoving.TabIndex = 157
        Me.cbDownloadConfirmBeforeRemoving.Title = "Confirm before removing download tasks"
        '
        'cbDownloadAutomaticallyStart
        '
        Me.cbDownloadAutomaticallyStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbDownloadAutomaticallyStart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDownloadAutomaticallyStart.Location = New System.Drawing.Point(32, 47)
        Me.cbDownloadAutomaticallyStart.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbDownloadAutomaticallyStart.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbDownloadAutomaticallyStart.Name = "cbDownloadAutomaticallyStart"
        Me.cbDownloadAutomaticallyStart.Size = New System.Drawing.Size(301, 17)
        Me.cbDownloadAutomaticallyStart.Style = StyleType.CheckBox
        Me.cbDownloadAutomaticallyStart.TabIndex = 156
        Me.cbDownloadAutomaticallyStart.Title = "Automatically start to download when a new task added "
        '
        'lblDownload
        '
        Me.lblDownload.AutoSize = True
        Me.lblDownload.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblDownload.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblDownload.Location = New System.Drawing.Point(13, 4)
        Me.lblDownload.Name = "lblDownload"
        Me.lblDownload.Size = New System.Drawing.Size(54, 13)
        Me.lblDownload.TabIndex = 147
        Me.lblDownload.Text = "Download"
        '
        'Ctl_panel2
        '
        Me.Ctl_panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_panel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel2.Location = New System.Drawing.Point(1, 10)
        Me.Ctl_panel2.Name = "Ctl_panel2"
        Me.Ctl_panel2.Size = New System.Drawing.Size(658, 146)
        Me.Ctl_panel2.TabIndex = 155
        '
        'pRecord
        '
        Me.pRecord.Controls.Add(Me.cbRecordShowFoundMediaNotice)
        Me.pRecord.Controls.Add(Me.lblCommaSeparated)
        Me.pRecord.Controls.Add(Me.txtExcludeFileType)
        Me.pRecord.Controls.Add(Me.cbRecordExcludeFileType)
        Me.pRecord.Controls.Add(Me.nudRecordAboveSize)
        Me.pRecord.Controls.Add(Me.lblRecord)
        Me.pRecord.Controls.Add(Me.cbRecordAutomaticallyStart)
        Me.pRecord.Controls.Add(Me.lblRecordSizeKB)
        Me.pRecord.Controls.Add(Me.Ctl_panel3)
        Me.pRecord.Location = New System.Drawing.Point(23, 398)
        Me.pRecord.Name = "pRecord"
        Me.pRecord.Size = New System.Drawing.Size(660, 125)
        Me.pRecord.TabIndex = 158
        '
        'cbRecordShowFoundMediaNotice
        '
        Me.cbRecordShowFoundMediaNotice.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbRecordShowFoundMediaNotice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRecordShowFoundMediaNotice.Location = New System.Drawing.Point(32, 46)
        Me.cbRecordShowFoundMediaNotice.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbRecordShowFoundMediaNotice.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbRecordShowFoundMediaNotice.Name = "cbRecordShowFoundMediaNotice"
        Me.cbRecordShowFoundMediaNotice.Size = New System.Drawing.Size(149, 17)
        Me.cbRecordShowFoundMediaNotice.Style = StyleType.CheckBox
        Me.cbRecordShowFoundMediaNotice.TabIndex = 160
        Me.cbRecordShowFoundMediaNotice.Title = "Show found media notice"
        '
        'lblCommaSeparated
        '
        Me.lblCommaSeparated.AutoSize = True
        Me.lblCommaSeparated.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblCommaSeparated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.lblCommaSeparated.Location = New System.Drawing.Point(391, 71)
        Me.lblCommaSeparated.Name = "lblCommaSeparated"
        Me.lblCommaSeparated.Size = New System.Drawing.Size(106, 13)
        Me.lblCommaSeparated.TabIndex = 159
        Me.lblCommaSeparated.Text = "( comma separated )"
        '
        'txtExcludeFileType
        '
        Me.txtExcludeFileType.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.txtExcludeFileType.Content = "swf"
        Me.txtExcludeFileType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExcludeFileType.isReadOnly = False
        Me.txtExcludeFileType.Location = New System.Drawing.Point(150, 67)
        Me.txtExcludeFileType.MaxLength = 32767
        Me.txtExcludeFileType.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtExcludeFileType.Multiline = False
        Me.txtExcludeFileType.Name = "txtExcludeFileType"
        Me.txtExcludeFileType.ShowBorder = True
        Me.txtExcludeFileType.Size = New System.Drawing.Size(235, 24)
        Me.txtExcludeFileType.TabIndex = 158
        Me.txtExcludeFileType.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'cbRecordExcludeFileType
        '
        Me.cbRecordExcludeFileType.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbRecordExcludeFileType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRecordExcludeFileType.Location = New System.Drawing.Point(32, 70)
        Me.cbRecordExcludeFileType.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbRecordExcludeFileType.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbRecordExcludeFileType.Name = "cbRecordExcludeFileType"
        Me.cbRecordExcludeFileType.Size = New System.Drawing.Size(112, 17)
        Me.cbRecordExcludeFileType.Style = StyleType.CheckBox
        Me.cbRecordExcludeFileType.TabIndex = 157
        Me.cbRecordExcludeFileType.Title = "Exclude file type:"
        '
        'nudRecordAboveSize
        '
        Me.nudRecordAboveSize.BackgroundImage = CType(resources.GetObject("nudRecordAboveSize.BackgroundImage"), System.Drawing.Image)
        Me.nudRecordAboveSize.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.nudRecordAboveSize.Increment = 1
        Me.nudRecordAboveSize.Location = New System.Drawing.Point(199, 93)
        Me.nudRecordAboveSize.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudRecordAboveSize.Max = 9999
        Me.nudRecordAboveSize.Min = 10
        Me.nudRecordAboveSize.Name = "nudRecordAboveSize"
        Me.nudRecordAboveSize.Size = New System.Drawing.Size(66, 23)
        Me.nudRecordAboveSize.TabIndex = 156
        Me.nudRecordAboveSize.Value = 1024
        '
        'lblRecord
        '
        Me.lblRecord.AutoSize = True
        Me.lblRecord.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblRecord.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblRecord.Location = New System.Drawing.Point(13, 4)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(41, 13)
        Me.lblRecord.TabIndex = 147
        Me.lblRecord.Text = "Record"
        '
        'cbRecordAutomaticallyStart
        '
        Me.cbRecordAutomaticallyStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbRecordAutomaticallyStart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRecordAutomaticallyStart.Location = New System.Drawing.Point(32, 25)
        Me.cbRecordAutomaticallyStart.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbRecordAutomaticallyStart.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbRecordAutomaticallyStart.Name = "cbRecordAutomaticallyStart"
        Me.cbRecordAutomaticallyStart.Size = New System.Drawing.Size(263, 17)
        Me.cbRecordAutomaticallyStart.Style = StyleType.CheckBox
        Me.cbRecordAutomaticallyStart.TabIndex = 144
        Me.cbRecordAutomaticallyStart.Title = "Automatically start recording on program startup"
        '
        'Ctl_panel3
        '
        Me.Ctl_panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_panel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel3.Location = New System.Drawing.Point(1, 10)
        Me.Ctl_panel3.Name = "Ctl_panel3"
        Me.Ctl_panel3.Size = New System.Drawing.Size(658, 113)
        Me.Ctl_panel3.TabIndex = 155
        '
        'pConvert
        '
        Me.pConvert.Controls.Add(Me.btnOpenConvertOutput)
        Me.pConvert.Controls.Add(Me.btnBrowserConvertOutput)
        Me.pConvert.Controls.Add(Me.txtConvertOutput)
        Me.pConvert.Controls.Add(Me.cbConvertPromptAfterConverting)
        Me.pConvert.Controls.Add(Me.lblConvert)
        Me.pConvert.Controls.Add(Me.lblOutputConvert)
        Me.pConvert.Controls.Add(Me.cbConvertConfirmBeforeRemoving)
        Me.pConvert.Controls.Add(Me.cbConvertConfirmBeforeStopping)
        Me.pConvert.Controls.Add(Me.Ctl_panel4)
        Me.pConvert.Location = New System.Drawing.Point(23, 276)
        Me.pConvert.Name = "pConvert"
        Me.pConvert.Size = New System.Drawing.Size(660, 117)
        Me.pConvert.TabIndex = 159
        '
        'btnOpenConvertOutput
        '
        Me.btnOpenConvertOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenConvertOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnOpenConvertOutput.IsAutoSize = True
        Me.btnOpenConvertOutput.isEnabled = True
        Me.btnOpenConvertOutput.Location = New System.Drawing.Point(541, 22)
        Me.btnOpenConvertOutput.Name = "btnOpenConvertOutput"
        Me.btnOpenConvertOutput.Size = New System.Drawing.Size(75, 22)
        Me.btnOpenConvertOutput.TabIndex = 164
        Me.btnOpenConvertOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOpenConvertOutput.TextFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenConvertOutput.Title = "Open"
        '
        'btnBrowserConvertOutput
        '
        Me.btnBrowserConvertOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowserConvertOutput.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.btnBrowserConvertOutput.IsAutoSize = False
        Me.btnBrowserConvertOutput.isEnabled = True
        Me.btnBrowserConvertOutput.Location = New System.Drawing.Point(513, 22)
        Me.btnBrowserConvertOutput.Name = "btnBrowserConvertOutput"
        Me.btnBrowserConvertOutput.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowserConvertOutput.TabIndex = 163
        Me.btnBrowserConvertOutput.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBrowserConvertOutput.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowserConvertOutput.Title = "..."
        '
        'txtConvertOutput
        '
        Me.txtConvertOutput.BackColor = System.Drawing.Color.Transparent
        Me.txtConvertOutput.Content = ""
        Me.txtConvertOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConvertOutput.isReadOnly = True
        Me.txtConvertOutput.Location = New System.Drawing.Point(83, 21)
        Me.txtConvertOutput.MaxLength = 32767
        Me.txtConvertOutput.MinimumSize = New System.Drawing.Size(0, 24)
        Me.txtConvertOutput.Multiline = False
        Me.txtConvertOutput.Name = "txtConvertOutput"
        Me.txtConvertOutput.ShowBorder = False
        Me.txtConvertOutput.Size = New System.Drawing.Size(428, 24)
        Me.txtConvertOutput.TabIndex = 161
        Me.txtConvertOutput.TextFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'cbConvertPromptAfterConverting
        '
        Me.cbConvertPromptAfterConverting.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbConvertPromptAfterConverting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbConvertPromptAfterConverting.Location = New System.Drawing.Point(32, 91)
        Me.cbConvertPromptAfterConverting.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbConvertPromptAfterConverting.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbConvertPromptAfterConverting.Name = "cbConvertPromptAfterConverting"
        Me.cbConvertPromptAfterConverting.Size = New System.Drawing.Size(226, 17)
        Me.cbConvertPromptAfterConverting.Style = StyleType.CheckBox
        Me.cbConvertPromptAfterConverting.TabIndex = 156
        Me.cbConvertPromptAfterConverting.Title = "Prompt  popup after converting complete"
        '
        'lblConvert
        '
        Me.lblConvert.AutoSize = True
        Me.lblConvert.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblConvert.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblConvert.Location = New System.Drawing.Point(13, 4)
        Me.lblConvert.Name = "lblConvert"
        Me.lblConvert.Size = New System.Drawing.Size(46, 13)
        Me.lblConvert.TabIndex = 147
        Me.lblConvert.Text = "Convert"
        '
        'cbConvertConfirmBeforeRemoving
        '
        Me.cbConvertConfirmBeforeRemoving.AutoSize = True
        Me.cbConvertConfirmBeforeRemoving.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbConvertConfirmBeforeRemoving.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbConvertConfirmBeforeRemoving.Location = New System.Drawing.Point(32, 49)
        Me.cbConvertConfirmBeforeRemoving.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbConvertConfirmBeforeRemoving.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbConvertConfirmBeforeRemoving.Name = "cbConvertConfirmBeforeRemoving"
        Me.cbConvertConfirmBeforeRemoving.Size = New System.Drawing.Size(216, 17)
        Me.cbConvertConfirmBeforeRemoving.Style = StyleType.CheckBox
        Me.cbConvertConfirmBeforeRemoving.TabIndex = 130
        Me.cbConvertConfirmBeforeRemoving.Title = "Confirm before removing convert tasks"
        '
        'cbConvertConfirmBeforeStopping
        '
        Me.cbConvertConfirmBeforeStopping.AutoSize = True
        Me.cbConvertConfirmBeforeStopping.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbConvertConfirmBeforeStopping.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbConvertConfirmBeforeStopping.Location = New System.Drawing.Point(32, 70)
        Me.cbConvertConfirmBeforeStopping.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbConvertConfirmBeforeStopping.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbConvertConfirmBeforeStopping.Name = "cbConvertConfirmBeforeStopping"
        Me.cbConvertConfirmBeforeStopping.Size = New System.Drawing.Size(185, 17)
        Me.cbConvertConfirmBeforeStopping.Style = StyleType.CheckBox
        Me.cbConvertConfirmBeforeStopping.TabIndex = 131
        Me.cbConvertConfirmBeforeStopping.Title = "Confirm before stopping convert"
        '
        'Ctl_panel4
        '
        Me.Ctl_panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_panel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel4.Location = New System.Drawing.Point(1, 10)
        Me.Ctl_panel4.Name = "Ctl_panel4"
        Me.Ctl_panel4.Size = New System.Drawing.Size(658, 105)
        Me.Ctl_panel4.TabIndex = 155
        '
        'pGeneral
        '
        Me.pGeneral.Controls.Add(Me.cbGeneralShowShareButtons)
        Me.pGeneral.Controls.Add(Me.picFlag)
        Me.pGeneral.Controls.Add(Me.lblGeneral)
        Me.pGeneral.Controls.Add(Me.lblLanguage)
        Me.pGeneral.Controls.Add(Me.cbGeneralConfirmBeforeExiting)
        Me.pGeneral.Controls.Add(Me.cbbLanguage)
        Me.pGeneral.Controls.Add(Me.Ctl_panel1)
        Me.pGeneral.Location = New System.Drawing.Point(23, 8)
        Me.pGeneral.Name = "pGeneral"
        Me.pGeneral.Size = New System.Drawing.Size(660, 100)
        Me.pGeneral.TabIndex = 160
        '
        'cbGeneralShowShareButtons
        '
        Me.cbGeneralShowShareButtons.AutoSize = True
        Me.cbGeneralShowShareButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbGeneralShowShareButtons.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGeneralShowShareButtons.Location = New System.Drawing.Point(32, 44)
        Me.cbGeneralShowShareButtons.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbGeneralShowShareButtons.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbGeneralShowShareButtons.Name = "cbGeneralShowShareButtons"
        Me.cbGeneralShowShareButtons.Size = New System.Drawing.Size(336, 17)
        Me.cbGeneralShowShareButtons.Style = StyleType.CheckBox
        Me.cbGeneralShowShareButtons.TabIndex = 158
        Me.cbGeneralShowShareButtons.Title = "Show the Tweet and Facebook share buttons at the top of form"
        '
        'picFlag
        '
        Me.picFlag.Image = My.Resources.Resources.English
        Me.picFlag.Location = New System.Drawing.Point(95, 74)
        Me.picFlag.Name = "picFlag"
        Me.picFlag.Size = New System.Drawing.Size(16, 11)
        Me.picFlag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFlag.TabIndex = 157
        Me.picFlag.TabStop = False
        '
        'lblGeneral
        '
        Me.lblGeneral.AutoSize = True
        Me.lblGeneral.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblGeneral.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblGeneral.Location = New System.Drawing.Point(13, 4)
        Me.lblGeneral.Name = "lblGeneral"
        Me.lblGeneral.Size = New System.Drawing.Size(44, 13)
        Me.lblGeneral.TabIndex = 147
        Me.lblGeneral.Text = "General"
        '
        'cbGeneralConfirmBeforeExiting
        '
        Me.cbGeneralConfirmBeforeExiting.AutoSize = True
        Me.cbGeneralConfirmBeforeExiting.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.cbGeneralConfirmBeforeExiting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGeneralConfirmBeforeExiting.Location = New System.Drawing.Point(32, 23)
        Me.cbGeneralConfirmBeforeExiting.MaximumSize = New System.Drawing.Size(800, 17)
        Me.cbGeneralConfirmBeforeExiting.MinimumSize = New System.Drawing.Size(15, 17)
        Me.cbGeneralConfirmBeforeExiting.Name = "cbGeneralConfirmBeforeExiting"
        Me.cbGeneralConfirmBeforeExiting.Size = New System.Drawing.Size(213, 17)
        Me.cbGeneralConfirmBeforeExiting.Style = StyleType.CheckBox
        Me.cbGeneralConfirmBeforeExiting.TabIndex = 132
        Me.cbGeneralConfirmBeforeExiting.Title = "Confirm before exiting the application."
        '
        'cbbLanguage
        '
        Me.cbbLanguage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.cbbLanguage.Location = New System.Drawing.Point(116, 68)
        Me.cbbLanguage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbbLanguage.Name = "cbbLanguage"
        Me.cbbLanguage.SelectedIndex = -1
        Me.cbbLanguage.Size = New System.Drawing.Size(142, 24)
        Me.cbbLanguage.TabIndex = 140
        '
        'Ctl_panel1
        '
        Me.Ctl_panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctl_panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Ctl_panel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctl_panel1.Location = New System.Drawing.Point(1, 10)
        Me.Ctl_panel1.Name = "Ctl_panel1"
        Me.Ctl_panel1.Size = New System.Drawing.Size(658, 88)
        Me.Ctl_panel1.TabIndex = 155
        '
        'PanelSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Controls.Add(Me.pGeneral)
        Me.Controls.Add(Me.pConvert)
        Me.Controls.Add(Me.pRecord)
        Me.Controls.Add(Me.pDownload)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "PanelSettings"
        Me.Size = New System.Drawing.Size(710, 564)
        Me.pDownload.ResumeLayout(False)
        Me.pDownload.PerformLayout()
        Me.pRecord.ResumeLayout(False)
        Me.pRecord.PerformLayout()
        Me.pConvert.ResumeLayout(False)
        Me.pConvert.PerformLayout()
        Me.pGeneral.ResumeLayout(False)
        Me.pGeneral.PerformLayout()
        CType(Me.picFlag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents pDownload As System.Windows.Forms.Panel
    Private WithEvents pRecord As System.Windows.Forms.Panel
    Private WithEvents pConvert As System.Windows.Forms.Panel
    Private WithEvents pGeneral As System.Windows.Forms.Panel
    Private WithEvents lblOutputDownload As System.Windows.Forms.Label
    Private WithEvents lblOutputConvert As System.Windows.Forms.Label
    Private WithEvents cbConvertConfirmBeforeRemoving As EpisodeDownloader.ctl_checkbox
    Private WithEvents cbConvertConfirmBeforeStopping As EpisodeDownloader.ctl_checkbox
    Private WithEvents cbGeneralConfirmBeforeExiting As EpisodeDownloader.ctl_checkbox
    Private WithEvents cbbLanguage As EpisodeDownloader.ctl_combox
    Private WithEvents lblLanguage As System.Windows.Forms.Label
    Private WithEvents cbRecordAutomaticallyStart As EpisodeDownloader.ctl_checkbox
    Private WithEvents lblRecordSizeKB As System.Windows.Forms.Label
    Private WithEvents lblDownload As System.Windows.Forms.Label
    Private WithEvents Ctl_panel2 As EpisodeDownloader.ctl_panel
    Private WithEvents lblRecord As System.Windows.Forms.Label
    Private WithEvents Ctl_panel3 As EpisodeDownloader.ctl_panel
    Private WithEvents lblConvert As System.Windows.Forms.Label
    Private WithEvents Ctl_panel4 As EpisodeDownloader.ctl_panel
    Private WithEvents lblGeneral As System.Windows.Forms.Label
    Private WithEvents Ctl_panel1 As EpisodeDownloader.ctl_panel
    Private WithEvents cbDownloadConfirmBeforeStopping As EpisodeDownloader.ctl_checkbox
    Private WithEvents cbDownloadConfirmBeforeRemoving As EpisodeDownloader.ctl_checkbox
    Private WithEvents cbDownloadAutomaticallyStart As EpisodeDownloader.ctl_checkbox
    Private WithEvents cbDownloadHideAdultWebsite As EpisodeDownloader.ctl_checkbox
    Private WithEvents nudRecordAboveSize As EpisodeDownloader.ctl_numeric_up_down
    Private WithEvents cbConvertPromptAfterConverting As EpisodeDownloader.ctl_checkbox
    Private WithEvents txtDownloadOutput As EpisodeDownloader.ctl_textbox
    Private WithEvents txtConvertOutput As EpisodeDownloader.ctl_textbox
    Private WithEvents btnBrowserDownloadOutput As EpisodeDownloader.ctl_button
    Private WithEvents btnOpenDownloadOutput As EpisodeDownloader.ctl_button
    Private WithEvents btnOpenConvertOutput As EpisodeDownloader.ctl_button
    Private WithEvents btnBrowserConvertOutput As EpisodeDownloader.ctl_button
    Private WithEvents cbRecordExcludeFileType As EpisodeDownloader.ctl_checkbox
    Friend WithEvents txtExcludeFileType As EpisodeDownloader.ctl_textbox
    Private WithEvents lblCommaSeparated As System.Windows.Forms.Label
    Private WithEvents cbRecordShowFoundMediaNotice As EpisodeDownloader.ctl_checkbox
    Private WithEvents nudDownloadMaximumSimultaneous As EpisodeDownloader.ctl_numeric_up_down
    Private WithEvents lblMaximumDownloads As System.Windows.Forms.Label
    Private WithEvents lblRecommendCounts As System.Windows.Forms.Label
    Friend WithEvents picFlag As System.Windows.Forms.PictureBox
    Private WithEvents cbGeneralShowShareButtons As ctl_checkbox

End Class
