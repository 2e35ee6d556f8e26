' Keeps a list of media files queued for conversion and runs the conversion. Files come from a
' file dialog, a path or a drag-and-drop, and each becomes a ctl_convert_item that Do_Something
' places in PanelConvertItems on the panel's thread; the panel raises events as items are added,
' selected, removed or cleared. A start click marks every item Waitting, and StartConvert launches
' DoConvert on a worker thread, which hands each item in turn to a new Converter.Convert held in
' vc, optionally merges the completed outputs, then marshals back to restore the controls.
' isConverting and GlobalConvertStop are the shared state that gate the buttons, the menus and the
' stop path, and DoStopConvert sets the stop flag, stops vc and kills the external encoder
' processes. The chosen format and preset are written to Config so Init_Profile can restore them.
Imports System.Reflection.Assembly
Imports System.IO
Imports System.Threading
Imports Microsoft.Win32

Imports EpisodeDownloader.Zenvitor.MPlayer
Imports EpisodeDownloader.Zenvitor

Public Class PanelConvert

#Region "Properties"
    ''' <summary>
    ''' Raised after ConvertItem_SelectedChanged has cleared the selection of every other item, so
    ''' handlers see a single selected item.
    ''' </summary>
    Public Event ConvertItemSelected(ByVal sender As ctl_convert_item)
    ''' <summary>
    ''' Raised by Remove after the item is already out of the panel; panel is PanelConvertItems, so
    ''' handlers can read the items that remain.
    ''' </summary>
    Public Event ConvertItemRemoved(ByVal sender As ctl_convert_item, ByVal panel As Panel)
    ''' <summary>
    ''' Raised on the panel's thread from the add_convert_item_to_PanelConvertItems branch, after
    ''' the item is in the panel and the buttons are refreshed.
    ''' </summary>
    Public Event ConvertItemAdded(ByVal sender As ctl_convert_item, ByVal panel As Panel)
    Public Event ConvertItemClear()
    ''' <summary>
    ''' Converter for the item being processed, replaced for each item and again for the merge; both
    ''' stop paths call StopConvert on whatever it holds last.
    ''' </summary>
    Private vc As Converter.Convert

    ''' <summary>
    ''' True from Change_Button_Status_When_Start_Convert until
    ''' Change_Button_Status_When_Stop_Convert; it decides whether the convert button starts or
    ''' stops, whether Remove must stop a run first, and which context menu entries are enabled.
    ''' </summary>
    Private isConverting As Boolean = False
    ''' <summary>
    ''' Change_Button_Status_When_Stop_Convert shows the finished summary only while this is False;
    ''' the start path clears it, and the end of a run and DoStopConvert set it.
    ''' </summary>
    Private AlreadyShowedFinishedPrompt As Boolean = False
    ''' <summary>
    ''' DoConvert reads this before each item and before merging, and a True value also suppresses
    ''' the finished summary.
    ''' </summary>
    Public GlobalConvertStop As Boolean = False
    ''' <summary>
    ''' Rebuilt by StartMerge for each merge from the items that completed.
    ''' </summary>
    Private VideoMergeInfo As Zenvitor.VideoMergeInfo = Nothing

#End Region

#Region "delegate"
    ''' <summary>
    ''' Every UI action goes through this one delegate with a string action name, so Invoke and
    ''' BeginInvoke calls from any thread all land in Do_Something on the panel's thread.
    ''' </summary>
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)


#End Region

#Region "Function"

    ''' <summary>
    ''' Reads and writes the output box directly; the trimmed box text is copied into
    ''' Config.ConvertPath only when a run starts.
    ''' </summary>
    Public Property ConvertOutPath As String
        Get
            Return txtOutput.Content
        End Get
        Set(value As String)
            txtOutput.Content = value
        End Set
    End Property

    ''' <summary>
    ''' Reapplies the Lang strings to every button, label and menu entry and to each existing list
    ''' item, so it can run again after a language switch; the convert button label depends on
    ''' isConverting.
    ''' </summary>
    Public Sub ChangeLanguageText()
        btnAdd.Title = Lang.btnAdd
        btnRemove.Title = Lang.btnRemove
        btnClear.Title = Lang.btnClear
        btnVideoEdit.Title = Lang.btnVideoEdit
        cbMergeToOneFile.Title = Lang.commMerge
        lblProfile.Text = Lang.commProfile & Func.MaoHao
        lblOutput.Text = Lang.commOutput & Func.MaoHao
        btnSetting.Title = Lang.btnSetting
        btnOpen.Title = Lang.btnOpen
        If isConverting Then
            btnConvert.Title = Lang.btnStop
        Else
            btnConvert.Title = Lang.btnStart
        End If
        cbShutdownAfterConverting.Title = Lang.commShutdownAfterConverting

        ' Layout is redone after retitling, since the new text widths change the row of buttons
        ' and the right-aligned check boxes.
        Lang.Layout.PlaceInRow(btnAdd, btnRemove, btnClear, btnVideoEdit, Nothing, Nothing, Nothing)
        Lang.Layout.Align2Right(PanelConvertItems, cbMergeToOneFile, Nothing, Nothing, Nothing, Nothing)

        AddFilesToolStripMenuItem.Text = Lang.menuAddFiles
        RemoveSelectedToolStripMenuItem.Text = Lang.btnRemove
        ClearToolStripMenuItem.Text = Lang.btnClear
        PlayToolStripMenuItem.Text = Lang.btnPlay
        VideoEditToolStripMenuItem.Text = Lang.btnVideoEdit
        StartConvertToolStripMenuItem.Text = Lang.menuStartConverting
        StopConvertToolStripMenuItem.Text = Lang.menuStopConverting
        FileInformationToolStripMenuItem.Text = Lang.menuFileInformation
        OpenFolderToolStripMenuItem.Text = Lang.btnOpenFolder

        lblConvert_Output.Text = Lang.commReady

        Lang.Layout.Align2Right(ctl_line_bottom, cbShutdownAfterConverting, Nothing, Nothing, Nothing, Nothing)

        ' Audio and subtitle links whose Tag is "no" get the localized text for none; links with
        ' other tags keep the text they already show.
        With PanelConvertItems
            For Each item As ctl_convert_item In .Controls
                item.lblFinished.Text = Lang.commFinished
                If item.llAudio.Enabled Then
                    If item.llAudio.Tag = "no" Then
                        item.llAudio.Text = Lang.btnNoAudio
                    End If
                End If
                If item.llSubtitle.Enabled Then
                    If item.llSubtitle.Tag = "no" Then
                        item.llSubtitle.Text = Lang.btnNoSubtitle
                    End If
                End If
                With item
                    .ResetSubtitleTextLocation()
                    ' Only menu entries of type No or Additional carry fixed text; entries of any
                    ' other type are left as they are.
                    For Each obj In .cmsAudio.Items
                        Dim menu As ctl_menu_item = DirectCast(obj, ctl_menu_item)
                        Select Case menu.EventType
                            Case ctl_menu_item.ToolStripMenuItemEventType.No
                                menu.Text = Lang.btnNoAudio
                            Case ctl_menu_item.ToolStripMenuItemEventType.Additional
                                menu.Text = Lang.btnAddAudio
                        End Select
                    Next
                    For Each obj In .cmsSubtitle.Items
                        Dim menu As ctl_menu_item = DirectCast(obj, ctl_menu_item)
                        Select Case menu.EventType
                            Case ctl_menu_item.ToolStripMenuItemEventType.No
                                menu.Text = Lang.btnNoSubtitle
                            Case ctl_menu_item.ToolStripMenuItemEventType.Additional
                                menu.Text = Lang.btnAddSubtitle
                        End Select
                    Next
                End With
            Next
        End With
    End Sub

    ''' <summary>
    ''' Anchoring set after InitializeComponent makes the item list stretch with the panel while the
    ''' custom scrollbar stays on the right edge.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        PanelConvertItems.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        UC_Scrollbar1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
    End Sub

    ''' <summary>
    ''' Runs on the panel's thread when called through Invoke or BeginInvoke with DoSomething; the
    ''' action string picks the branch and Args carries its data. A name with no matching case, or
    ''' with an empty case, does nothing, and any exception is logged rather than passed back to the
    ''' caller.
    ''' </summary>
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Try

            Select Case ActionType
                Case "show_loading_window"
                    Try
                        ' The show branch cancels the loading window's shadow, and the close
                        ' branch sets the shadow on frmMain again.
                        Shadow.CancelWindowShadow(loading_window.Handle)
                        With loading_window
                            ' Example: with frmMain.Left 100, panel width 600 and window width 200
                            ' the left edge is 100 + 200 + 250 = 550; the top centres the window
                            ' vertically on frmMain.
                            .Left = CInt(frmMain.Left + (PanelConvertItems.Width - .Width) / 2 + 250)
                            .Top = CInt((frmMain.Top + (frmMain.Height - .Height) / 2))
                            .Show()
                        End With
                    Catch ex As Exception
                        log(ex.ToString, True)
                    End Try
                Case "close_loading_window"
                    Try
                        Shadow.SetWindowShadow(frmMain.Handle)
                        loading_window.Hide()
                    Catch ex As Exception
                        log(ex.ToString, True)
                    End Try
                Case "show_loading_files_window"
                    Dim FileName As String = Args.ToString
                Case "close_loading_files_window"
                Case "show_error_window"
                Case "show_shutdown_window_after_converting"
                Case "add_convert_item_to_PanelConvertItems"
                    ' The new item takes the configured subtitle font, font file and encoding and
                    ' is wired to this panel's selection and delete handlers before it is placed
                    ' in the list.
                    Dim ConvertItem As ctl_convert_item = DirectCast(Args, ctl_convert_item)
                    With ConvertItem
                        .Subtitle.FontName = Config.SubtitleFontName
                        .Subtitle.FontPath = Config.SubtitleFontFile
                        .Subtitle.Encoding = Config.SubtitleEncoding
                        .isConverting = False
                        AddHandler .SelectedChanged, AddressOf ConvertItem_SelectedChanged
                        AddHandler .Delete, AddressOf ConvertItem_Delete
                    End With

                    With PanelConvertItems
                        .SuspendLayout()
                        .Controls.Add(ConvertItem)
                        .ResumeLayout()
                        .Refresh()
                        ConvertItem.Refresh()
                        ' With nothing selected yet, RefreshButtonsStatus selects the item just
                        ' added, since it is now the last control, and enables the remove, edit
                        ' and convert buttons.
                        RefreshButtonsStatus()
                        RaiseEvent ConvertItemAdded(ConvertItem, PanelConvertItems)
                    End With
                Case "show_convert_finished_message"
                    Me.progressTotal.Visible = False
                    ' Args is the success count from Change_Button_Status_When_Stop_Convert; it
                    ' goes through CStr and then CInt into the modal finished dialog.
                    Dim ConvertFinish_Str As String = CStr(Args)

                    Dim frm As New frmConvert_Finished(My.Forms.frmMain, CInt(ConvertFinish_Str))

                    With frm
                        .ShowDialog()
                    End With
                Case "kill_get_preview_image_process"

            End Select
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub
#End Region

#Region "Initial"
    ''' <summary>
    ''' Created on the first Init and reused by every show and close; the show and close branches
    ''' use it, so Init has to run before files are added.
    ''' </summary>
    Private loading_window As frmLoading = Nothing
    Public Sub Init()
        Init_Profile()
        If loading_window Is Nothing Then
            If loading_window Is Nothing Then
                loading_window = New frmLoading
            End If
            With loading_window
                .Owner = frmMain
                .Opacity = 1
            End With
        End If
    End Sub
#End Region

#Region "Refresh buttons status"
    ''' <summary>
    ''' With items present, the last control is selected when none is, so remove, edit and convert
    ''' have a target; with no items those buttons are disabled. btnAdd is enabled on every call.
    ''' </summary>
    Private Sub RefreshButtonsStatus()
        'Updates button status
        btnAdd.Enabled = True

        With PanelConvertItems
            If .Controls.Count > 0 Then
                Dim isSelected As Boolean = False
                For Each item As ctl_convert_item In .Controls
                    If item.Selected Then
                        isSelected = True
                        Exit For
                    End If
                Next
                ' Example: three items with none selected makes Controls(2) the selected one.
                If Not isSelected Then DirectCast(.Controls(.Controls.Count - 1), ctl_convert_item).Selected = True

                ChangeMergeCheckBoxStatus()
                btnVideoEdit.IsEnabled = True
                btnRemove.IsEnabled = True
                btnConvert.isEnabled = True
            Else
                btnVideoEdit.IsEnabled = False
                btnRemove.IsEnabled = False
                btnConvert.isEnabled = False
            End If
        End With
    End Sub

    'Enable merge checkbox only when there are two or more files and none of them is audio only
    Private Function ChangeMergeCheckBoxStatus() As Boolean
        ' Example: two video items leave this True and enable the box; a single item, or any
        ' audio-only item among several, disables the box and clears its check, so StartMerge will
        ' not run a merge.
        Dim IsNotAudioOnlyFiles As Boolean = True
        If PanelConvertItems.Controls.Count >= 2 Then
            For Each item As ctl_convert_item In PanelConvertItems.Controls
                If item.MediaFileType = MediaFileType.AudioOnly Then
                    IsNotAudioOnlyFiles = False
                    Exit For
                End If
            Next
        Else
            IsNotAudioOnlyFiles = False
        End If

        If IsNotAudioOnlyFiles Then
            cbMergeToOneFile.Enabled = True
        Else
            cbMergeToOneFile.Enabled = False
            cbMergeToOneFile(True) = False
        End If
    End Function
#End Region

#Region "profile"
    ''' <summary>
    ''' Reads the profile list into Func.ProfileConvert, which the panel and the fallback below
    ''' index into, then places the profile panel Ctl_profile1 directly above the combobox and hides
    ''' it.
    ''' </summary>
    Private Sub Init_Profile()
        Try
            Dim p As New Converter.Profile
            Func.ProfileConvert = p.ReadProfile
            With Ctl_profile1
                .LoadProfile(Func.ProfileConvert)
                .Height = .ProfileLeftHeigh
                AddHandler .PresetRightClick, AddressOf PresetClick
                Dim X As Integer = Ctl_profile_combobox1.Left
                ' Example: a combobox top of 400 and a profile panel height of 300 give Y 100, so
                ' the panel's bottom edge sits on the combobox top.
                Dim Y As Integer = Ctl_profile_combobox1.Top - .Height
                .Location = New System.Drawing.Point(X, Y)
                Me.ProfileHide()
                .InitSelectedProfileAndPreset(Config.ConvertProfileFormat, Config.ConvertPresetName)
                ' Nothing saved yet (first start), or the saved preset is gone: the first format's
                ' Default preset, so a conversion always has one.
                If Ctl_profile_combobox1.Preset Is Nothing Then .InitSelectedProfileAndPreset(Func.ProfileConvert(0).Format, Array.Find(Func.ProfileConvert(0).Preset, Function(pr) pr.isDefault).PresetName)
            End With

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Handler for a right-click on a preset in the profile panel: it selects that profile and
    ''' preset in the combobox and hides the panel.
    ''' </summary>
    Private Sub PresetClick(ByVal Profile As Converter.Profile.ProfileInfo, ByVal Preset As Converter.Profile.Preset)
        Ctl_profile_combobox1.ChangeSelectedIndex(Profile, Preset)
        Me.ProfileHide()
        ' Kept now: the box's own handler saves only when it is next pressed.
        Config.ConvertProfileFormat = Profile.Format
        Config.ConvertPresetName = Preset.PresetName
    End Sub

    Public Sub ProfileHide()
        Ctl_profile1.Visible = False
    End Sub
    ''' <summary>
    ''' Edits the selected profile and preset in a modal dialog; only an OK result changes the
    ''' combobox selection and saves the custom presets.
    ''' </summary>
    Private Sub OpenOutputSettings()
        Try
            Me.ProfileHide()
            With Ctl_profile_combobox1
                Dim frm As New frmPresetEdit(.Profile, .Preset, False)
                If frm.ShowDialog = DialogResult.OK Then
                    .ChangeSelectedIndex(frm.ProfileInfo, frm.Preset)
                    Converter.Profile.SaveCustomPreset()
                End If
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Each selection event toggles the profile panel unless a run is active, and the current
    ''' format and preset name are written to Config every time, so the next Init_Profile restores
    ''' them. Errors here go to a message box, not to the log.
    ''' </summary>
    Private Sub ProfileCombobox_SelectedIndexChanged() Handles Ctl_profile_combobox1.SelectedIndexChanged
        Try
            If Not isConverting Then
                Ctl_profile1.Visible = Not Ctl_profile1.Visible
                If Ctl_profile1.Visible Then Ctl_profile1.Refresh()
            End If
            Config.ConvertProfileFormat = Ctl_profile_combobox1.Profile.Format
            Config.ConvertPresetName = Ctl_profile_combobox1.Preset.PresetName
        Catch ex As Exception
            Interaction.MsgBox(ex.ToString)
        End Try
    End Sub

#End Region

#Region "convert item click"

    ''' <summary>
    ''' Keeps a single selection: every item other than sender is deselected, whatever the selected
    ''' argument says.
    ''' </summary>
    Private Sub ConvertItem_SelectedChanged(ByVal sender As ctl_convert_item, ByVal selected As Boolean)
        Try
            With PanelConvertItems
                .SuspendLayout()
                For Each ConvertItem As ctl_convert_item In .Controls
                    If Not (ConvertItem Is sender) Then
                        ConvertItem.Selected = False
                    End If
                Next
                .ResumeLayout()

                RaiseEvent ConvertItemSelected(sender)
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' An item's delete request goes through Remove, which acts on the selected item it finds, not
    ''' on sender.
    ''' </summary>
    Private Sub ConvertItem_Delete(ByVal sender As ctl_convert_item)
        Try
            Remove()
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

#End Region

#Region "Add"
    ''' <summary>
    ''' Wraps one path in a one-element array so every addition goes through add_files.
    ''' </summary>
    Public Sub AddToConvert(ByVal fileName As String)
        Dim filesName() As String
        ReDim Preserve filesName(0)
        filesName(0) = fileName
        add_files(filesName)
    End Sub

    Public Sub AddToConvert(ByVal fileName() As String)
        add_files(fileName)
    End Sub

    ''' <summary>
    ''' The filter comes from Config.filter; only an OK result adds files.
    ''' </summary>
    Public Sub AddToConvert()
        Try
            Dim dlg As New OpenFileDialog()
            With dlg
                .Multiselect = True
                .Filter = Config.filter
                If (.ShowDialog() = DialogResult.OK) Then
                    AddToConvert(.FileNames)
                End If
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' add files to convert list
    ''' </summary>
    ''' <param name="files">file name</param>
    Private Sub add_files(ByVal files() As String)
        ' Each path becomes an item. Valid media is added through Invoke so the panel changes on
        ' its own thread, and an invalid file shows an error with its name in place of
        ' [#FileName#]. With a single path the close of the loading window is queued before that
        ' message and queued again after the loop; on an exception the close is queued from the
        ' catch.
        Try
            ShowLoadingWindow()
            With PanelConvertItems
                .SuspendLayout()
                For Each FileName As String In files
                    Dim ConvertItem As New ctl_convert_item(FileName)
                    If ConvertItem.IsValidMediaFile Then
                        Me.Invoke(DoSomething, New Object() {"add_convert_item_to_PanelConvertItems", ConvertItem})
                    Else
                        If files.Length = 1 Then CloseLoadingWindow()
                        MsgBox.Show(Lang.commFileIncorrect.Replace("[#FileName#]", FileName), MsgboxType.Critical, False, False)
                    End If
                Next
                .ResumeLayout()
            End With
            CloseLoadingWindow()
        Catch ex As Exception
            CloseLoadingWindow()
            log(ex.ToString, True)
            Me.Invoke(DoSomething, New Object() {"show_loading_files_error_window", ex.Message})
        End Try
    End Sub

    ''' <summary>
    ''' Both this and CloseLoadingWindow post to the panel's message queue and return at once, so
    ''' add_files goes on without waiting for the window.
    ''' </summary>
    Private Sub ShowLoadingWindow()
        ' Queued at once, ahead of the close: a show posted later by a thread of its own could
        ' come after the close and leave the window up.
        Me.BeginInvoke(DoSomething, New Object() {"show_loading_window", Nothing})
    End Sub

    Private Sub CloseLoadingWindow()
        ' Queued, so it runs after the show that ShowLoadingWindow queued before it.
        Me.BeginInvoke(DoSomething, New Object() {"close_loading_window", Nothing})
    End Sub

    ''' <summary>
    ''' Keeps only dropped paths whose extension appears in GarvoVia.GarvoVia.extNameAllMediaFile,
    ''' growing the array by one per match. Example: dropping a.mp4, b.txt and c.mkv, with .mp4 and
    ''' .mkv in that list, passes {a.mp4, c.mkv} to add_files.
    ''' </summary>
    Private Sub PanelConvertItems_DragDrop(ByVal sender As System.Object, ByVal e As DragEventArgs) Handles PanelConvertItems.DragDrop
        Try
            Dim arr() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            Dim files() As String = Nothing

            For i As Integer = 0 To arr.Length - 1
                Dim FileName As String = arr(i)
                ' Path.GetExtension keeps the leading dot and the value is lowercased, so only
                ' list entries in that form match.
                Dim ext As String = Path.GetExtension(FileName).ToLower
                For Each extName As String In GarvoVia.GarvoVia.extNameAllMediaFile
                    If ext = extName Then
                        If files Is Nothing Then
                            ReDim files(0)
                        Else
                            ReDim Preserve files(files.Length)
                        End If
                        files(files.Length - 1) = FileName
                        Exit For
                    End If
                Next
            Next
            add_files(files)
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Any drag carrying files, of any type, shows the link cursor; the extension filter is applied
    ''' only on drop.
    ''' </summary>
    Private Sub PanelConvertItems_DragEnter(ByVal sender As System.Object, ByVal e As DragEventArgs) Handles PanelConvertItems.DragEnter
        Try
            If (e.Data.GetDataPresent(DataFormats.FileDrop, True) = True) Then
                e.Effect = DragDropEffects.Link
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub
#End Region

#Region "Remove"
    ''' <summary>
    ''' Removes only the first selected item found. During a run it stops the current converter
    ''' first, asking when Config.ConvertStopConfirm is set, and then asks again before removing
    ''' when Config.ConvertDeleteConfirm is set. Declining either prompt leaves the list unchanged,
    ''' and ticking a prompt's check box turns that prompt off for later calls.
    ''' </summary>
    Private Sub Remove()
        Dim removed_ConvertItem As ctl_convert_item = Nothing
        With PanelConvertItems
            Dim IsRemove As Boolean = False
            Dim ConvertItem As ctl_convert_item = Nothing
            For Each ConvertItem In .Controls
                If ConvertItem.Selected Then
                    If isConverting Then
                        If Config.ConvertStopConfirm Then
                            If MsgBox.Show(Lang.optConvertConfirmStop, MsgboxType.Query, True, False) = Windows.Forms.DialogResult.Yes Then
                                ' GlobalConvertStop is not set here, so DoConvert's loop is not
                                ' told to end; only the converter in vc is stopped.
                                If Not vc Is Nothing Then vc.StopConvert()
                                IsRemove = True
                                Config.ConvertStopConfirm = Not MsgBox.isChecked
                            End If
                        Else
                            If Not vc Is Nothing Then vc.StopConvert()
                            IsRemove = True
                        End If
                    Else
                        IsRemove = True
                    End If
                    removed_ConvertItem = ConvertItem
                    Exit For
                End If
            Next
            If IsRemove Then
                If Config.ConvertDeleteConfirm Then
                    If MsgBox.Show(Lang.commRemoveConfirm, MsgboxType.Query, True, False) = Windows.Forms.DialogResult.Yes Then
                        Config.ConvertDeleteConfirm = Not MsgBox.isChecked
                        IsRemove = True
                    Else
                        IsRemove = False
                    End If
                Else
                    IsRemove = True
                End If
            End If
            ' The item is out of Controls before ConvertItemRemoved fires, and
            ' RefreshButtonsStatus then selects the new last item if any remain.
            If IsRemove Then
                .SuspendLayout()
                .Controls.Remove(removed_ConvertItem)
                .ResumeLayout()
                .Refresh()
                RaiseEvent ConvertItemRemoved(removed_ConvertItem, PanelConvertItems)
                RefreshButtonsStatus()
            End If
        End With
    End Sub
#End Region

#Region "Clear"
    ''' <summary>
    ''' Empties the whole list, asking first when Config.ConvertDeleteConfirm is set; a No keeps
    ''' every item. RefreshButtonsStatus then disables the item buttons when the list is empty.
    ''' </summary>
    Private Sub Clear()
        With PanelConvertItems
            .SuspendLayout()

            If Config.ConvertDeleteConfirm Then
                Dim r As Windows.Forms.DialogResult = MsgBox.Show(Lang.commRemoveConfirm, MsgboxType.Query, True, False)
                If r = Windows.Forms.DialogResult.Yes Then
                    Config.ConvertDeleteConfirm = Not MsgBox.isChecked
                    .Controls.Clear()
                    RaiseEvent ConvertItemClear()
                End If
            Else
                RaiseEvent ConvertItemClear()
                .Controls.Clear()
            End If

            .ResumeLayout()
        End With
        RefreshButtonsStatus()
    End Sub
#End Region

#Region "Edit"

    ''' <summary>
    ''' Opens a modal editor for each selected item in turn; with EditSubtitles the item's
    ''' LastMenuNav is set to Subtitle before its editor opens.
    ''' </summary>
    Private Sub VideoEdit(Optional ByVal EditSubtitles As Boolean = False)
        Try
            Me.ProfileHide()
            With PanelConvertItems
                For Each ConvertItem As ctl_convert_item In .Controls
                    If ConvertItem.Selected Then
                        If EditSubtitles Then
                            ConvertItem.LastMenuNav = LastMenu.Subtitle
                        End If
                        Dim frm As New frmEditVideo(ConvertItem)
                        frm.ShowDialog()
                    End If
                Next
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

#End Region

#Region "Convert"
    ''' <summary>
    ''' One button both starts and stops. While isConverting is False it makes sure
    ''' Config.ConvertPath exists, does nothing on an empty list, marks every item Waitting and
    ''' starts; otherwise it takes the stop path. A folder that cannot be created ends the click
    ''' with a message.
    ''' </summary>
    Private Sub btnConvert_MyClick(sender As Object, e As EventArgs) Handles btnConvert.MyClick
        Try
            Me.ProfileHide()
            Try
                If Not Directory.Exists(Config.ConvertPath) Then Directory.CreateDirectory(Config.ConvertPath)
            Catch ex As Exception
                Interaction.MsgBox(ex.Message, MsgBoxStyle.Information, App.Name)
                Exit Sub
            End Try


            If Not isConverting Then 'check if convert is stoped

                'Exit if there is no convert item
                With PanelConvertItems.Controls
                    If .Count = 0 Then Exit Sub
                End With

                'First change the convert status of all the ConvertItem to waitting
                With PanelConvertItems
                    For Each ConvertItem As ctl_convert_item In .Controls
                        ConvertItem.ConvertStatus = ConvertStatus.Waitting
                        ConvertItem.isConverting = True
                    Next
                End With

                StartConvert()
            Else
                StopConvert()
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the trimmed output box text, passed through CheckFolderPath, as Config.ConvertPath,
    ''' sets isConverting, clears AlreadyShowedFinishedPrompt and GlobalConvertStop, and disables
    ''' the controls that could change the list or the settings during a run.
    ''' </summary>
    Private Sub Change_Button_Status_When_Start_Convert()
        Config.ConvertPath = CheckFolderPath(txtOutput.Content.Trim)
        isConverting = True
        AlreadyShowedFinishedPrompt = False

        btnConvert.Title = Lang.btnStop
        cbMergeToOneFile.Enabled = False
        btnAdd.IsEnabled = False
        btnVideoEdit.IsEnabled = False
        btnRemove.IsEnabled = False
        btnClear.IsEnabled = False
        Ctl_profile_combobox1.Enabled = False
        btnSetting.isEnabled = False
        txtOutput.Enabled = False
        btnBrowse.Enabled = False
        GlobalConvertStop = False
    End Sub

    ''' <summary>
    ''' Runs on the panel's thread, through Invoke from DoConvert at the end of a run or directly
    ''' from DoStopConvert. It re-enables the controls, re-evaluates the merge box and clears each
    ''' item's isConverting.
    ''' </summary>
    Private Sub Change_Button_Status_When_Stop_Convert()
        isConverting = False

        btnConvert.Title = Lang.btnConvert
        btnAdd.IsEnabled = True
        btnVideoEdit.IsEnabled = True
        progressTotal.Value = 0

        lblConvert_Output.Text = Lang.commReady
        txtOutput.Enabled = True
        btnBrowse.Enabled = True
        Ctl_profile_combobox1.Enabled = True
        btnSetting.isEnabled = True
        btnRemove.IsEnabled = True
        btnClear.IsEnabled = True
        ChangeMergeCheckBoxStatus()

        For Each item As ctl_convert_item In PanelConvertItems.Controls
            item.isConverting = False
        Next

        ' Tag 0 means no shutdown was requested. Then a summary appears only when
        ' AlreadyShowedFinishedPrompt and GlobalConvertStop are both False and
        ' Config.ConvertFinishedPrompt is on; any other Tag dispatches
        ' show_shutdown_window_after_converting instead.
        If cbShutdownAfterConverting.Tag = 0 Then

            If Not AlreadyShowedFinishedPrompt Then
                With PanelConvertItems
                    If Not GlobalConvertStop Then
                        If Config.ConvertFinishedPrompt Then
                            ' Example: four items, three Complete and one Error, give suc_count 3
                            ' and err_count 1, and the finished dialog receives 3.
                            Dim suc_count As Integer = 0
                            Dim err_count As Integer = 0
                            For Each item As ctl_convert_item In .Controls
                                If item.ConvertStatus = ConvertStatus.Complete Then
                                    suc_count += 1
                                End If

                                If item.ConvertStatus = ConvertStatus.Error Then
                                    err_count += 1
                                End If
                                item.isConverting = False
                            Next


                            ' This already runs on the panel's thread, so Invoke calls the
                            ' delegate directly and the modal dialog blocks here until it closes.
                            Me.Invoke(DoSomething, New Object() {"show_convert_finished_message", suc_count})
                        End If
                    End If

                    .SuspendLayout()
                    For Each item As ctl_convert_item In .Controls
                        item.isConverting = False
                    Next
                    .Refresh()
                    .ResumeLayout()
                End With
            End If
        Else
            Me.Invoke(DoSomething, New Object() {"show_shutdown_window_after_converting", Nothing})
        End If
    End Sub

    ''' <summary>
    ''' Does not check for an empty list or reset item status; btnConvert_MyClick does both before
    ''' calling it. The trial reminder is modal and appears before the worker starts.
    ''' </summary>
    Public Sub StartConvert()
        Try
            Change_Button_Status_When_Start_Convert()

            If Not Reg.Registered Then
                frmTrialReminder.ShowDialog()
            End If

            ' DoConvert runs on a new thread, so this returns at once and the panel keeps handling
            ' input while items convert.
            Dim ts As New Threading.Thread(AddressOf DoConvert)
            ts.Start()
            isConverting = True
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread started by StartConvert. The index runs from the highest down, so
    ''' the item added last is converted first. GlobalConvertStop is checked between items and
    ''' before the merge.
    ''' </summary>
    Private Sub DoConvert()
        Try
            With PanelConvertItems

                For i As Integer = .Controls.Count - 1 To 0 Step -1
                    If GlobalConvertStop Then
                        Exit For
                    End If
                    DoConvert_Thread(DirectCast(.Controls(i), ctl_convert_item))
                Next

                'Merge to one file, unless the run was stopped
                If Not GlobalConvertStop Then StartMerge()

                ' The buttons and the summary belong to the panel's thread.
                Me.Invoke(New MethodInvoker(AddressOf Change_Button_Status_When_Stop_Convert))

                ' Set only after the Invoke above has returned, so the end-of-run summary has
                ' already been handled.
                AlreadyShowedFinishedPrompt = True

            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Converts one item with the selected profile and preset
    ''' </summary>
    ''' <param name="listItem">The panel item to be convert</param>
    ''' <remarks></remarks>
    Private Sub DoConvert_Thread(ByVal listItem As ctl_convert_item)
        Try

            With listItem
                ' The profile, preset, status label and merge choice are read for each item, so
                ' every item uses the combobox selection as it stands; those controls are disabled
                ' during the run.
                Dim Profile As Converter.Profile.ProfileInfo = Ctl_profile_combobox1.Profile
                Dim Preset As Converter.Profile.Preset = Ctl_profile_combobox1.Preset
                Dim Label As Label = lblConvert_Output
                Dim MergeToOneFileChecked As Boolean = cbMergeToOneFile(True)
                vc = New Converter.Convert(listItem, Profile, Preset, Label, MergeToOneFileChecked)
                vc.StartConvert()
            End With

        Catch ex As Exception
            ' A failure to build or start the converter marks only this item Error, which counts
            ' toward err_count in the summary, and DoConvert goes on to the next item.
            listItem.ConvertStatus = ConvertStatus.Error
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only with the merge box checked. Completed items are collected from the highest index
    ''' down, the same order as conversion, so output names and converted durations pair up by
    ''' position in VideoMergeInfo; the last panel item is passed to the converter along with the
    ''' status label and the total progress bar.
    ''' </summary>
    Private Sub StartMerge()
        If cbMergeToOneFile(True) Then
            VideoMergeInfo = New Zenvitor.VideoMergeInfo

            With Ctl_profile_combobox1
                VideoMergeInfo.Preset = .Preset
                VideoMergeInfo.Profile = .Profile
            End With

            For i As Integer = PanelConvertItems.Controls.Count - 1 To 0 Step -1
                Dim listItem As ctl_convert_item = DirectCast(PanelConvertItems.Controls(i), ctl_convert_item)
                With listItem
                    If .ConvertStatus = ConvertStatus.Complete Then
                        VideoMergeInfo.FullName.Add(.OutputFullName)
                        VideoMergeInfo.Duration.Add(.ConvertedDuration)
                    End If
                End With
            Next

            vc = New Converter.Convert(VideoMergeInfo, lblConvert_Output, progressTotal, DirectCast(PanelConvertItems.Controls(PanelConvertItems.Controls.Count - 1), ctl_convert_item))
            vc.StartConvert()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when no run is active. With Config.ConvertStopConfirm set it asks first, and
    ''' ticking the prompt's box turns the question off for later stops.
    ''' </summary>
    Public Sub StopConvert()
        Try
            If isConverting Then
                If Config.ConvertStopConfirm Then

                    Dim result As Windows.Forms.DialogResult = MsgBox.Show(Lang.commStopConfirm, MsgboxType.Query, True, False)
                    If result = Windows.Forms.DialogResult.Yes Then
                        Config.ConvertStopConfirm = Not MsgBox.isChecked


                        'stop all converting
                        DoStopConvert()


                    End If
                Else
                    DoStopConvert()
                End If
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets GlobalConvertStop first, so DoConvert stops before its next item and skips the merge,
    ''' then stops vc and kills the FFmpeg, Mencoder and MKVMerge processes before restoring the
    ''' controls. AlreadyShowedFinishedPrompt is set after the restore, whose summary check still
    ''' sees GlobalConvertStop True and shows nothing.
    ''' </summary>
    Private Sub DoStopConvert()
        Try

            GlobalConvertStop = True
            If Not vc Is Nothing Then vc.StopConvert()
            Kill.FFmpeg()
            Kill.Mencoder()
            Kill.MKVMerge()
            Change_Button_Status_When_Stop_Convert()
            AlreadyShowedFinishedPrompt = True

        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

#End Region

#Region "Buttons"
    Private Sub btnAdd_MyClick(sender As Object, e As EventArgs) Handles btnAdd.MyClick
        AddToConvert()
    End Sub

    Private Sub btnRemove_MyClick(sender As Object, e As EventArgs) Handles btnRemove.MyClick
        Remove()
    End Sub

    Private Sub btnEdit_MyClick(sender As Object, e As EventArgs) Handles btnVideoEdit.MyClick
        VideoEdit()
    End Sub

    Private Sub btnSetting_MyClick(sender As Object, e As EventArgs) Handles btnSetting.MyClick
        OpenOutputSettings()
    End Sub

    Private Sub btnOpen_MyClick(sender As Object, e As EventArgs) Handles btnOpen.MyClick
        OpenFolder(txtOutput.Content.Trim)
    End Sub

    ''' <summary>
    ''' An empty result from the folder dialog leaves both the output box and Config.ConvertPath
    ''' unchanged.
    ''' </summary>
    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Dim path As String = ShowFolderBrowserDialog()
        If path <> "" Then
            txtOutput.Content = path
            Config.ConvertPath = path
        End If
    End Sub

#End Region

#Region "Show vertical scroll bar"
    ''' <summary>
    ''' Handles additions and removals alike, so btnClear and the scrollbar are updated after every
    ''' change in the item count.
    ''' </summary>
    Private Sub PanelConvertItems_ControlAdded(sender As System.Object, e As System.Windows.Forms.ControlEventArgs) Handles _
  PanelConvertItems.ControlAdded, PanelConvertItems.ControlRemoved
        If PanelConvertItems.Controls.Count > 0 Then
            btnClear.IsEnabled = True
        Else
            btnClear.IsEnabled = False
        End If
        ShowOrHideVerticalScroll()
    End Sub

    ''' <summary>
    ''' Copies the custom scrollbar's value to the panel's scroll position; any exception from
    ''' setting it is swallowed.
    ''' </summary>
    Private Sub UC_Scrollbar1_Scroll() Handles UC_Scrollbar1.Scroll
        Try
            PanelConvertItems.VerticalScroll.Value = UC_Scrollbar1.Value
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Items stack one per line, so the content height is the first item's height plus its top and
    ''' bottom margins, times the count. Example: 10 items of height 60 with margins 3 and 3 give
    ''' 660; in a panel 500 high the custom bar shows with Maximum 160 and AutoScroll goes back on
    ''' with the native bar hidden. Content that fits hides the custom bar and leaves AutoScroll
    ''' off.
    ''' </summary>
    Public Sub ShowOrHideVerticalScroll()

        With PanelConvertItems
            .AutoScroll = False
            .VerticalScroll.Visible = False
            If .Controls.Count > 0 Then
                Dim item As Control = .Controls(0)
                Dim Maximum As Integer
                Dim ItemOnOneLine As Integer = 1 'When implement Grid, ItemOnOneLine > 1
                Dim Line As Integer = CType(Math.Ceiling(.Controls.Count / ItemOnOneLine), Integer)
                Maximum = (item.Height + item.Margin.Top + item.Margin.Bottom) * Line
                If Maximum > .Height Then
                    UC_Scrollbar1.Visible = True
                    UC_Scrollbar1.Maximum = Maximum - .Height
                    .VerticalScroll.Visible = False
                    .AutoScroll = True
                Else
                    UC_Scrollbar1.Visible = False

                End If
            Else
                UC_Scrollbar1.Visible = False
            End If
        End With
    End Sub

#End Region

#Region "Resize Begin and resize end"
    ''' <summary>
    ''' AutoScroll stays off while resizing; ResizeEnd recomputes it and the custom scrollbar for
    ''' the new height.
    ''' </summary>
    Public Sub ResizeBegin()
        With PanelConvertItems
            .AutoScroll = False
            .VerticalScroll.Visible = False
        End With
    End Sub

    Public Sub ResizeEnd()
        ShowOrHideVerticalScroll()
    End Sub
#End Region

    ''' <summary>
    ''' A click on the panel background, the item list or the labels hides the profile panel.
    ''' </summary>
    Private Sub PanelConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, lblConvert_Output.Click, lblOutput.Click, lblProfile.Click, PanelConvertItems.Click
        ProfileHide()
    End Sub

    Private Sub btnClear_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.MyClick
        Clear()
    End Sub

    ''' <summary>
    ''' Captured when the context menu opens and used by Play and File Information, so they act on
    ''' the item that was selected at that moment.
    ''' </summary>
    Private currentSelectedItem As ctl_convert_item = Nothing
    ''' <summary>
    ''' With no items only Add is enabled; during a run Stop, Play and File Information are enabled;
    ''' otherwise the list actions are enabled and the item actions need a selected item.
    ''' </summary>
    Private Sub ContextMenuStrip_Convert_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip_Convert.Opening
        currentSelectedItem = Nothing
        With PanelConvertItems
            For Each obj In .Controls
                Dim item As ctl_convert_item = DirectCast(obj, ctl_convert_item)
                If item.Selected Then
                    currentSelectedItem = item
                    Exit For
                End If
            Next
            If .Controls.Count > 0 Then
                If isConverting Then
                    AddFilesToolStripMenuItem.Enabled = False
                    ClearToolStripMenuItem.Enabled = False
                    StartConvertToolStripMenuItem.Enabled = False
                    StopConvertToolStripMenuItem.Enabled = True

                    RemoveSelectedToolStripMenuItem.Enabled = False
                    PlayToolStripMenuItem.Enabled = True
                    VideoEditToolStripMenuItem.Enabled = False
                    FileInformationToolStripMenuItem.Enabled = True
                Else
                    AddFilesToolStripMenuItem.Enabled = True
                    ClearToolStripMenuItem.Enabled = True
                    StartConvertToolStripMenuItem.Enabled = True
                    StopConvertToolStripMenuItem.Enabled = False

                    If Not currentSelectedItem Is Nothing Then
                        RemoveSelectedToolStripMenuItem.Enabled = True
                        PlayToolStripMenuItem.Enabled = True
                        VideoEditToolStripMenuItem.Enabled = True
                        FileInformationToolStripMenuItem.Enabled = True
                    Else
                        RemoveSelectedToolStripMenuItem.Enabled = False
                        PlayToolStripMenuItem.Enabled = False
                        VideoEditToolStripMenuItem.Enabled = False
                        FileInformationToolStripMenuItem.Enabled = False
                    End If
                End If
            Else
                AddFilesToolStripMenuItem.Enabled = True
                ClearToolStripMenuItem.Enabled = False
                StartConvertToolStripMenuItem.Enabled = False
                StopConvertToolStripMenuItem.Enabled = False

                RemoveSelectedToolStripMenuItem.Enabled = False
                PlayToolStripMenuItem.Enabled = False
                VideoEditToolStripMenuItem.Enabled = False
                FileInformationToolStripMenuItem.Enabled = False
            End If
        End With
    End Sub

    Private Sub AddFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFilesToolStripMenuItem.Click
        AddToConvert()
    End Sub

    Private Sub RemoveSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSelectedToolStripMenuItem.Click
        Remove()
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        Clear()
    End Sub

    ''' <summary>
    ''' Plays the selected input in a player window owned by frmMain and stops frmMain's own
    ''' playback.
    ''' </summary>
    Private Sub PlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayToolStripMenuItem.Click
        If currentSelectedItem Is Nothing Then Exit Sub
        Dim frm As New frmFullPlayer
        With frm
            .Owner = frmMain
            .Init(currentSelectedItem.InputFullName)
            .PlayVideo()
            .Show()
        End With
        frmMain.StopVideo()
    End Sub

    Private Sub VideoEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoEditToolStripMenuItem.Click
        VideoEdit(False)
    End Sub

    ''' <summary>
    ''' Both the start and the stop entry call btnConvert_MyClick, which picks start or stop from
    ''' isConverting, not from which entry was clicked.
    ''' </summary>
    Private Sub StartConvertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartConvertToolStripMenuItem.Click, StopConvertToolStripMenuItem.Click
        btnConvert_MyClick(sender, e)
    End Sub

    Private Sub FileInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileInformationToolStripMenuItem.Click
        If Not currentSelectedItem Is Nothing Then
            ShowFileInformation(currentSelectedItem.InputFullName)
        End If
    End Sub

    ''' <summary>
    ''' Opens Config.ConvertPath, whereas btnOpen opens the current text of the output box.
    ''' </summary>
    Private Sub OpenFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderToolStripMenuItem.Click
        OpenFolder(Config.ConvertPath)
    End Sub

End Class
