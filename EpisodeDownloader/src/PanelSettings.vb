''' <summary>
''' Settings tab. Init copies Config into the controls, and each control's change handler writes its
''' value straight back to Config, so there is no separate save step.
''' </summary>
Public Class PanelSettings

#Region "Custom Event handles"
    ''' <summary>
    ''' Raised only when the browse button picks a new convert folder. Init and direct edits to
    ''' txtConvertOutput do not raise it.
    ''' </summary>
    Public Event ConvertOutputHasChanged As EventHandler
#End Region

#Region "Initialize Componnets Attributes"

    ''' <summary>
    ''' Re-Arrange the controls
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ChangeLanguageText()
        lblGeneral.Text = Lang.optGeneralTitle
        cbGeneralConfirmBeforeExiting.Title = Lang.optGeneralConfirmClose
        cbGeneralShowShareButtons.Title = Lang.optGeneralShowShareButton
        lblLanguage.Text = Lang.menuLanguage & Func.MaoHao

        lblDownload.Text = Lang.btnDownload
        lblOutputDownload.Text = Lang.commOutput & Func.MaoHao
        cbDownloadAutomaticallyStart.Title = Lang.optDownloadAutoStart
        cbDownloadConfirmBeforeRemoving.Title = Lang.optDownloadConfirmRemove
        cbDownloadConfirmBeforeStopping.Title = Lang.optDownloadConfirmStop
        cbDownloadHideAdultWebsite.Title = Lang.optDownloadDoNotShowAdultWebsite
        lblMaximumDownloads.Text = Lang.optDownloadMaxSimultaneous & Func.MaoHao
        lblRecommendCounts.Text = String.Format("( {0}) ", Lang.optDownloadRecommendCounts)
        btnOpenDownloadOutput.Title = Lang.btnOpen

        ' Convert ÉèÖÃ
        lblConvert.Text = Lang.btnConvert
        lblOutputConvert.Text = Lang.commOutput & Func.MaoHao
        cbConvertConfirmBeforeRemoving.Title = Lang.optConvertConfirmRemove
        cbConvertConfirmBeforeStopping.Title = Lang.optConvertConfirmStop
        cbConvertPromptAfterConverting.Title = Lang.optConvertPopupPrompt
        btnOpenConvertOutput.Title = Lang.btnOpen

        ' Record ÉèÖÃ
        lblRecord.Text = Lang.optVideoRecordTitle
        cbRecordAutomaticallyStart.Title = Lang.optVideoRecordAutoStart
        cbRecordShowFoundMediaNotice.Title = Lang.optVideoRecordShowNotice
        cbRecordExcludeFileType.Title = Lang.optVideoRecordExcludeFileType & Func.MaoHao
        lblCommaSeparated.Text = String.Format("( {0} )", Lang.optVideoRecordCommaSeparated)
        lblRecordSizeKB.Text = Lang.optVideoRecordAboveSize & Func.MaoHao

        ' Layout runs after every text above is set, because the translated texts change label
        ' widths and Lang.Layout.PlaceInRow arranges each group from the current sizes.
        Lang.Layout.PlaceInRow(lblLanguage, picFlag, cbbLanguage)
        Lang.Layout.PlaceInRow(lblOutputDownload, txtDownloadOutput)
        Lang.Layout.PlaceInRow(lblOutputConvert, txtConvertOutput)
        Lang.Layout.PlaceInRow(cbRecordExcludeFileType, txtExcludeFileType, lblCommaSeparated)
        ' The output box fills the gap between its label and the browse button, with 5 px to
        ' spare. For example, with the button at 513 and the label at 32 with width 45, the width
        ' is 513 - 77 - 5 = 431. This must come after the Lang.Layout.PlaceInRow calls for the
        ' output labels, which may move them.
        txtDownloadOutput.Width = btnBrowserDownloadOutput.Left - (lblOutputDownload.Left + lblOutputDownload.Width) - 5
        txtConvertOutput.Width = btnBrowserConvertOutput.Left - (lblOutputConvert.Left + lblOutputConvert.Width) - 5
        Lang.Layout.PlaceInRow(lblRecordSizeKB, nudRecordAboveSize)
        Lang.Layout.PlaceInRow(lblMaximumDownloads, nudDownloadMaximumSimultaneous, lblRecommendCounts)
    End Sub

    ''' <summary>
    ''' ³õÊ¼»¯ ³ÌÐò¾ö²½ÄÚÐÐ,Download, Convert. Record ºÍÆäËûÉèÖÃ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Init()
        ' Any exception is logged and the remaining settings stay as they were. ChangeLanguageText
        ' then does not run, so texts and layout keep their previous state.
        Try
            ' General
            cbGeneralConfirmBeforeExiting(True) = Config.AppCloseConfirm
            cbGeneralShowShareButtons(True) = Config.AppShowShareButtons

            ' Language Combox
            With cbbLanguage
                .Items.Clear()
                Dim index As Integer = 0
                Dim flag As Image
                Dim entry As DictionaryEntry
                Dim langName As String
                ' index counts entries in the same order they are added to Items, so it matches
                ' the position of langName in the combo.
                For Each entry In Lang.Languages
                    langName = entry.Key
                    flag = entry.Value
                    .Items.Add(langName)
                    ' If no entry equals Config.Language, no item is selected here.
                    If langName = Config.Language Then
                        .SelectedIndex = index
                    End If
                    index = index + 1
                Next
            End With

            ' Download Tab Settings
            txtDownloadOutput.Content = Config.DownloadPath
            cbDownloadAutomaticallyStart(True) = Config.DownloadAutoStart
            cbDownloadConfirmBeforeRemoving(True) = Config.DownloadDeleteConfirm
            cbDownloadConfirmBeforeStopping(True) = Config.DownloadStopConfirm
            cbDownloadHideAdultWebsite(True) = Config.DownloadDisableAdultWebsites
            nudDownloadMaximumSimultaneous.Value = Config.DownloadMaxCount

            ' Convert Tab Settings
            txtConvertOutput.Content = Config.ConvertPath
            cbConvertConfirmBeforeRemoving(True) = Config.ConvertDeleteConfirm
            cbConvertConfirmBeforeStopping(True) = Config.ConvertStopConfirm
            cbConvertPromptAfterConverting(True) = Config.ConvertFinishedPrompt

            ' Record Tab Settings
            cbRecordAutomaticallyStart(True) = Config.RecordAutoStart
            ' The designer limits this box to 10..9999 KB, with 1024 as the default.
            nudRecordAboveSize.Value = Config.RecordSizeKB
            cbRecordShowFoundMediaNotice(True) = Config.RecordShowMediaFoundNotice
            txtExcludeFileType.Content = Config.RecordExcludeFileType
            cbRecordExcludeFileType(True) = Config.RecordExcludeEnable
            ' The exclude box is enabled only while the exclude option is on.
            ' cbRecordExcludeFileType_CheckedChanged keeps the same rule after a click.
            txtExcludeFileType.Enabled = Config.RecordExcludeEnable

            ' Texts and layout are applied last, after the combo items and paths are filled.
            ChangeLanguageText()
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub
#End Region

#Region "Button Events"
    ''' <summary>
    ''' ÏÂÔØÎÄ¼þ  ä¯ÀÀ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBrowserDownloadOutput_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowserDownloadOutput.MyClick
        Dim path As String = Tools.ShowFolderBrowserDialog()
        ' An empty result leaves the current folder and Config unchanged.
        If path <> "" Then
            ' Config.DownloadPath is written by txtDownloadOutput_TextChanged, not here.
            txtDownloadOutput.Content = path
        End If
    End Sub

    ''' <summary>
    ''' ×ª»»ÎÄ¼þ ä¯ÀÀ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBrowserConvertOutput_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowserConvertOutput.MyClick
        Dim path As String = Tools.ShowFolderBrowserDialog()
        If path <> "" Then
            txtConvertOutput.Content = path
            ' Raised after Content is set, so listeners read the new path.
            RaiseEvent ConvertOutputHasChanged(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' ´ò¿ªÏÂÔØÎÄ¼þ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOpenDownloadOutput_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenDownloadOutput.MyClick
        ' Surrounding spaces are removed before the folder is opened.
        Tools.OpenFolder(txtDownloadOutput.Content.Trim)
    End Sub

    ''' <summary>
    ''' ´ò¿ª×ª»»ÎÄ¼þ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOpenConvertOutput_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenConvertOutput.MyClick
        Tools.OpenFolder(txtConvertOutput.Content.Trim)
    End Sub
#End Region

#Region "General Settings"
    Private Sub cbGeneralConfirmBeforeExiting_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbGeneralConfirmBeforeExiting.CheckedChanged
        ' Saved on every change event, including any the control raises while Init loads it.
        Config.AppCloseConfirm = cbGeneralConfirmBeforeExiting(True)
    End Sub

    Private Sub cbGeneralShowShareButtons_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbGeneralShowShareButtons.CheckedChanged
        Config.AppShowShareButtons = cbGeneralShowShareButtons(True)
        ' The share buttons on the main form are shown or hidden right away, with no restart.
        frmMain.Ctl_share1.Visible = Config.AppShowShareButtons
    End Sub
#End Region

#Region "Download Settings"
    ''' <summary>
    ''' Download Output PathÃüÑÛ¼à¿Ø
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtDownloadOutput_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDownloadOutput.TextChanged
        ' The designer's empty text arrives here before Config.Read and is no folder: it is not kept.
        If txtDownloadOutput.Content <> "" Then Config.DownloadPath = txtDownloadOutput.Content
    End Sub

    ''' <summary>
    ''' Automatically start to download when a new task added µã»÷¼à¿Ø
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbDownloadAutomaticallyStart_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbDownloadAutomaticallyStart.CheckedChanged
        Config.DownloadAutoStart = cbDownloadAutomaticallyStart(True)
    End Sub

    ''' <summary>
    ''' Confirm before removing download tasks  µã»÷¼à¿Ø
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbDownloadConfirmBeforeRemoving_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbDownloadConfirmBeforeRemoving.CheckedChanged
        Config.DownloadDeleteConfirm = cbDownloadConfirmBeforeRemoving(True)
    End Sub

    ''' <summary>
    ''' Confirm before stopping download µã»÷¼à¿Ø
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbDownloadConfirmBeforeStopping_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbDownloadConfirmBeforeStopping.CheckedChanged
        Config.DownloadStopConfirm = cbDownloadConfirmBeforeStopping(True)
    End Sub

    ''' <summary>
    ''' Don't show adult website µã»÷¼à¿Ø
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbDownloadHideAdultWebsite_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbDownloadHideAdultWebsite.CheckedChanged
        Dim DownloadDisableAdultWebsites As Boolean = cbDownloadHideAdultWebsite(True)
        ' The supported website list is rebuilt only when the value really differs from Config.
        ' Setting the same value during Init does not trigger a rebuild.
        If DownloadDisableAdultWebsites <> Config.DownloadDisableAdultWebsites Then
            Config.DownloadDisableAdultWebsites = DownloadDisableAdultWebsites
            frmMain.PanelDownload1.InitSupportedWebsite()
        End If
    End Sub

    ''' <summary>
    ''' Maximum simultaneous downloads: ÃüÁî¼àÌý
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub nudDownloadMaximumSimultaneous_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDownloadMaximumSimultaneous.ValueChanged
        ' The value stays within the designer limits of 1..100.
        Config.DownloadMaxCount = nudDownloadMaximumSimultaneous.Value
    End Sub
#End Region

#Region "Convert Settings"

    ''' <summary>
    ''' Convert Output PathÃüÁî¼àÌý
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtConvertOutput_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConvertOutput.TextChanged
        If txtConvertOutput.Content <> "" Then Config.ConvertPath = txtConvertOutput.Content
    End Sub

    ''' <summary>
    ''' Confirm before removing convert tasks ¹´Ñ¡ÃüÁî¼àÌý
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbConvertConfirmBeforeRemoving_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbConvertConfirmBeforeRemoving.CheckedChanged
        Config.ConvertDeleteConfirm = cbConvertConfirmBeforeRemoving(True)
    End Sub

    ''' <summary>
    ''' Confirm before stopping convert ¹´Ñ¡ÃüÁî¼àÌý
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbConvertConfirmBeforeStopping_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbConvertConfirmBeforeStopping.CheckedChanged
        Config.ConvertStopConfirm = cbConvertConfirmBeforeStopping(True)
    End Sub

    ''' <summary>
    ''' Prompt  popup after converting complete
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbConvertPromptAfterConverting_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbConvertPromptAfterConverting.CheckedChanged
        Config.ConvertFinishedPrompt = cbConvertPromptAfterConverting(True)
    End Sub

#End Region

#Region "Record Settings"
    ''' <summary>
    ''' Automatically start recording on program startup CheckboxÖµÐÞ¸Ä¼àÌý
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbRecordAutomaticallyStart_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbRecordAutomaticallyStart.CheckedChanged
        Config.RecordAutoStart = cbRecordAutomaticallyStart(True)
    End Sub

    ''' <summary>
    ''' show found media notice ¹´Ñ¡Õ¼¿Û¼àÌý
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbRecordShowFoundMediaNotice_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbRecordShowFoundMediaNotice.CheckedChanged
        Config.RecordShowMediaFoundNotice = cbRecordShowFoundMediaNotice(True)
    End Sub

    ''' <summary>
    ''' Exclude file type ¹´Ñ¡Õ¼¿Û¡¢ÉèÖÃTextBox¼¤»î/½ûÓÃ
    ''' </summary>
    ''' <param name="send"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbRecordExcludeFileType_CheckedChanged(ByVal send As Object, ByVal e As EventArgs) Handles cbRecordExcludeFileType.CheckedChanged
        ' Enabling the text box and saving the flag go together, so the UI and Config agree.
        txtExcludeFileType.Enabled = cbRecordExcludeFileType(True)
        Config.RecordExcludeEnable = cbRecordExcludeFileType(True)
    End Sub


    ''' <summary>
    ''' Exclude file type: textboxµã»÷¼àÌý
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtExcludeFileType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtExcludeFileType.TextChanged
        ' The stored list is trimmed, but nothing here checks its entries or commas.
        Config.RecordExcludeFileType = txtExcludeFileType.Content.Trim
    End Sub

    ''' <summary>
    ''' Force detection above size (KB): ÃüÁî¼àÌý
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub nudRecordAboveSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRecordAboveSize.ValueChanged
        ' The value is in KB, as shown on lblRecordSizeKB.
        Config.RecordSizeKB = nudRecordAboveSize.Value
    End Sub
#End Region

#Region "Change language"

    Private Sub cbbLanguage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbLanguage.SelectedIndexChanged
        ' Languages are keyed by display name, so the selected text must equal a key in
        ' Lang.Languages.
        Dim langName As String = cbbLanguage.Text

        ' Change language marks
        For Each entry As DictionaryEntry In Lang.Languages
            Dim entryLang As String = entry.Key
            If entryLang = langName Then
                picFlag.Image = entry.Value
            End If
        Next

        ' The language is changed only when the selection differs from Config. Selecting the saved
        ' language in Init therefore does not reload it.
        If langName <> Config.Language Then
            Config.Language = langName
            Lang.ChangeLanguage(Config.Language)
        End If
    End Sub


#End Region

    Private Sub cbRecordExcludeFileType_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbRecordExcludeFileType.CheckedChanged

    End Sub
End Class
