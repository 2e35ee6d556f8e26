' Keeps a list of download tasks as item controls inside a scrolling panel. It adds new tasks,
' restores saved ones from an XML cache file and writes them back, and runs start, pause, remove,
' play and convert from buttons and a context menu. Each ctl_download_item raises selection and
' status events. These feed ChangedButtonsStatus, which sets the toolbar and menu, and
' AutoStartFromWaitingStatus, which keeps Requesting plus Downloading items within
' Config.DownloadMaxCount. Panel_Download.Controls is the only store of tasks, so every action
' walks it in order. Init must run before use, and SaveDownloadTask stops running items before
' writing the list.
Imports System.IO
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Xml

''' <summary>
''' Every loop over Panel_Download.Controls casts each control to ctl_download_item, so the panel
''' must hold nothing but those items or the loop throws an InvalidCastException.
''' </summary>
Public Class PanelDownload

#Region "Events"
    ''' <summary>
    ''' Raised after an item is added (from ControlAdded) and after Remove, carrying the panel's
    ''' control count at that moment.
    ''' </summary>
    Public Event ControlCountsChanged(ByVal count As Integer)
    ''' <summary>
    ''' Raised by Play for the first selected item, but only when it is Complete or is a LiveTV or
    ''' RTMP source.
    ''' </summary>
    Public Event PlaySelected(ByVal item As ctl_download_item)
    ''' <summary>
    ''' Raised by Convert with the full paths of selected items whose files exist on disk, and only
    ''' when there is at least one.
    ''' </summary>
    Public Event ConvertSelected(ByVal fullName As String())
#End Region

#Region "Change Language Text"
    Public Sub ChangeLanguageText()
        btnDownload.Title = Lang.btnDownload
        cbCheckAll.Title = Lang.commCheckAll
        btnStart.Title = Lang.btnStart
        btnPause.Title = Lang.btnPause
        btnRemove.Title = Lang.btnRemove
        btnPlay.Title = Lang.btnPlay
        btnConvert.Title = Lang.btnConvert
        btnOpen.Title = Lang.btnOpenFolder

        ' resize
        Lang.Layout.PlaceInRow(cbCheckAll, btnStart, btnPause, btnRemove, btnPlay, btnConvert, btnOpen)

        ' language
        MySource1.ChangeLanguageText()
    End Sub
#End Region

    ''' <summary>
    ''' Default property, so callers can write the control indexed by a URL. It returns False as
    ''' soon as any item has exactly this URL, which makes it the inverse of IsExistURL.
    ''' </summary>
    Default Public ReadOnly Property CanAdd2Download(ByVal url As String) As Boolean
        Get
            Dim item As ctl_download_item
            Dim pnl = Me.Panel_Download
            For Each item In pnl.Controls
                If item.URL = url Then
                    Return False
                End If
            Next
            Return True
        End Get
    End Property

#Region "Init"
    ''' <summary>
    ''' The order matters: sites are set up first, the buttons are reset while the list is still
    ''' empty, and then saved tasks are loaded. Each loaded item triggers ControlAdded, which
    ''' updates the scroll bar and the check-all box.
    ''' </summary>
    Public Sub Init()
        InitSupportedWebsite()
        ChangedButtonsStatus()
        LoadDownloadTask()
    End Sub

    Public Sub InitSupportedWebsite()
        MySource1.Init()
    End Sub

    ' Load Download Task
    Private Sub LoadDownloadTask()
        Try
            If File.Exists(Config.fileCacheDownload) Then
                Dim xml_doc As New XmlDocument
                ' With no resolver, Load does not fetch external DTDs or entities referenced by
                ' the cache file.
                xml_doc.XmlResolver = Nothing
                xml_doc.Load(Config.fileCacheDownload)
                ' Each item node under the root element is one saved task. Its attributes are
                ' Base64 text written by SaveDownloadTask, except complete, which is plain True or
                ' False.
                Dim xml_node As XmlNodeList = xml_doc.SelectNodes("/Zenvitor/item")

                Dim full, img, total_size, url, download_type, title, img_url As String
                Dim complete As Boolean
                For Each xml_sub_node As XmlNode In xml_node
                    ' These attribute reads sit outside the per-item Try. If a node lacks one of
                    ' them, the null Value throws to the outer handler, which logs the error and
                    ' ends the loop, so later nodes are not loaded.
                    title = Tools.Base64.Decoder(xml_sub_node.Attributes("title").Value.Trim)
                    full = Tools.Base64.Decoder(xml_sub_node.Attributes("full").Value.Trim)
                    total_size = Tools.Base64.Decoder(xml_sub_node.Attributes("size").Value.Trim)
                    url = Tools.Base64.Decoder(xml_sub_node.Attributes("url").Value.Trim)
                    download_type = Tools.Base64.Decoder(xml_sub_node.Attributes("type").Value.Trim)
                    img = Tools.Base64.Decoder(xml_sub_node.Attributes("image").Value.Trim)
                    img_url = Tools.Base64.Decoder(xml_sub_node.Attributes("img_url").Value.Trim)
                    ' The attribute text "True" or "False" is converted to Boolean by the
                    ' assignment.
                    complete = xml_sub_node.Attributes("complete").Value.Trim

                    ' A node is skipped unless size, type and url are present and size and type
                    ' are numeric. An empty title or full path is allowed.
                    If total_size <> "" And download_type <> "" And url <> "" Then
                        If IsNumeric(total_size) And IsNumeric(download_type) Then
                            Try
                                ' A finished task whose file has since been deleted is dropped
                                ' instead of being restored as Complete.
                                If complete Then
                                    If Not File.Exists(full) Then
                                        Continue For
                                    End If
                                End If

                                ' When a target file is known, its name wins over the saved title.
                                ' For example, D:\media\clip.mp4 gives the title clip. The
                                ' time-based name is used only when both are empty.
                                If full <> "" Then
                                    title = Path.GetFileNameWithoutExtension(full)
                                End If
                                If title = "" Then
                                    title = Tools.GetAutoNameFromTime(False)
                                End If
                                ' The numeric type text is converted to the DownloadType value
                                ' saved by CInt in SaveDownloadTask. Handlers are attached before
                                ' the item is added, so its later events reach this panel.
                                Dim item As New ctl_download_item(CType(download_type, DownloadType), url, title)
                                With item
                                    AddHandler .SelectedChanged, AddressOf ItemDownload_Selected
                                    AddHandler .DownloadStatusChanged, AddressOf ItemDownloadStatusChanged
                                    If full <> "" Then
                                        .FullName = full
                                        ' For an unfinished task, both byte counters start from
                                        ' the length of the partial file at TempName, or from 0
                                        ' when that file is gone. For a finished task, they start
                                        ' from the final file's length.
                                        .Range = True
                                        If Not complete Then
                                            If File.Exists(.TempName) Then
                                                Dim f_temp As New IO.FileInfo(.TempName)
                                                .InitDownloadByte = f_temp.Length
                                                .DownloadBytes = f_temp.Length
                                            Else
                                                .DownloadBytes = 0
                                            End If
                                        Else
                                            If File.Exists(.FullName) Then
                                                Dim f_full As New IO.FileInfo(.FullName)
                                                .InitDownloadByte = f_full.Length
                                                .DownloadBytes = f_full.Length
                                            Else
                                                .DownloadBytes = 0
                                            End If
                                        End If
                                    End If

                                    ' The saved ImageUrl comes back from the img_url attribute,
                                    ' while the thumbnail is loaded from the cached file path held
                                    ' in the image attribute.
                                    .ImageUrl = img_url
                                    .TotalBytes = total_size
                                    If File.Exists(img) Then
                                        .Image = Image.FromFile(img)
                                    End If
                                    ' Unfinished tasks are never resumed on load. They come back
                                    ' Paused with their download stopped and wait for Start.
                                    If Not complete Then
                                        .Status = DownloadStatus.Paused
                                        .StopDownload()
                                        .ShowSizeAndSpeed("")
                                    Else
                                        .Status = DownloadStatus.Complete
                                        .ShowSizeAndSpeed("")
                                    End If
                                End With

                                ' Any failure in this block is logged per item, so one bad node
                                ' does not stop the rest from loading.
                                With Me.Panel_Download
                                    .SuspendLayout()
                                    .Controls.Add(item)
                                    .ResumeLayout()
                                End With
                            Catch ex As Exception
                                Tools.log(ex.ToString, True)
                            End Try
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ' Save Download Task State
    Public Sub SaveDownloadTask()
        Try
            Dim is_complete As Boolean
            Try
                ' Requesting and Downloading items are stopped first. Any error while stopping is
                ' ignored, so saving goes ahead regardless.
                For Each item As ctl_download_item In Panel_Download.Controls
                    If item.Status = DownloadStatus.Requesting Or item.Status = DownloadStatus.Downloading Then
                        item.StopDownload()
                    End If
                Next
            Catch ex As Exception
            End Try

            Try
                ' The thumbnail cache folder is emptied and then refilled below with one image per
                ' saved task.
                For Each files As String In Directory.GetFiles(Config.dirCacheDownloadImage)
                    File.Delete(files)
                Next
            Catch ex As Exception
            End Try

            ' The XML is built as text. Every value except the complete flag is Base64 encoded, so
            ' quotes or angle brackets in titles and URLs cannot break the attribute syntax.
            Dim sb As New System.Text.StringBuilder
            sb.Append("<?xml version=""1.0"" encoding=""utf-8"" standalone=""yes"" ?>" + vbCrLf)
            sb.Append("<Zenvitor>" + vbCrLf)
            With Panel_Download
                For Each item As ctl_download_item In .Controls
                    With item
                        ' LiveTV and RTMP items are not saved, so those tasks are gone after a
                        ' restart.
                        If Not .DownloadFrom = DownloadType.LiveTV And Not .DownloadFrom = DownloadType.RTMP Then
                            Dim title = Tools.Base64.Encoder(.Title)
                            Dim img = Tools.Base64.Encoder(.ImageUrl)
                            Dim full = Tools.Base64.Encoder(.FullName)
                            Dim total_size = Tools.Base64.Encoder(CStr(.TotalBytes))
                            Dim url = Tools.Base64.Encoder(.URL)
                            Dim download_type = Tools.Base64.Encoder(CStr(CInt(.DownloadFrom)))
                            Dim img_url As String
                            ' The thumbnail file is named by the Base64-encoded URL inside the
                            ' cache folder. Its path is stored, itself encoded, in the image
                            ' attribute, while the item's own ImageUrl goes in img_url.
                            img_url = Path.Combine(Config.dirCacheDownloadImage, url)
                            is_complete = False
                            ' Each item that is not Complete is saved with complete False and also
                            ' has its live Status set to Requesting.
                            If .Status = DownloadStatus.Complete Then
                                is_complete = True
                            Else
                                .Status = DownloadStatus.Requesting
                            End If
                            Tools.SaveImageToFile(.Image, img_url)

                            img_url = Tools.Base64.Encoder(img_url)
                            ' The Boolean is_complete is formatted as True or False, which is the
                            ' text LoadDownloadTask converts back.
                            Dim item_child = String.Format("<item full=""{0}"" size=""{1}"" type=""{2}"" url=""{3}"" image=""{4}"" title=""{5}"" img_url=""{6}"" complete=""{7}""/>", full, total_size, download_type, url, img_url, title, img, is_complete) + vbCrLf
                            sb.Append(vbTab + item_child)
                        End If
                    End With
                Next
            End With
            sb.Append("</Zenvitor>" + vbCrLf)
            ' The whole file is replaced on each save. An item that fails to encode or save its
            ' image goes to the outer handler, which logs it and does not write the file.
            File.WriteAllText(Config.fileCacheDownload, sb.ToString)
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
#End Region

#Region "Action"
    ' Check If Can Start a Task
    Private Function CheckCanStartDownload() As Boolean
        ' Each call counts afresh from the items' current Status. For example, with
        ' DownloadMaxCount 3 and two items Requesting or Downloading, the result is True; with
        ' three it is False.
        Try
            Dim count As Integer = 0
            For Each item As ctl_download_item In Panel_Download.Controls
                If item.Status = DownloadStatus.Requesting Or item.Status = DownloadStatus.Downloading Then
                    count += 1
                End If
            Next
            If count < Config.DownloadMaxCount Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Function

    ' True when an item with this address is already in the list
    Public Function IsExistURL(ByVal url As String) As Boolean
        ' Compares URLs as exact, case-sensitive strings.
        For Each item As ctl_download_item In Panel_Download.Controls
            If item.URL = url Then Return True
        Next
        Return False
    End Function

    ' Auto Start From Waitting State
    Private Sub AutoStartFromWaitingStatus()
        Try
            With Panel_Download
                ' Waiting items are started in panel order, so the earliest-added ones go first.
                For Each item As ctl_download_item In .Controls
                    If item.Status = DownloadStatus.Waitting Then
                        If CheckCanStartDownload() Then
                            item.StartDownload()
                        Else
                            ' Stops at the first refusal, because the count only grows as more
                            ' items start.
                            Exit For
                        End If
                    End If
                Next
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ' Add Transmission to Download Panel
    Public Function AddToDownload(ByVal download_from As DownloadType, ByVal url As String, Optional ByVal title As String = "", Optional ByVal image As System.Drawing.Image = Nothing, Optional ByVal cookie As String = "", Optional ByVal referer As String = "", Optional ByVal agent As String = "", Optional ByVal ImageUrl As String = "") As Boolean
        ' An empty title becomes a name built from the current time, and the True argument here
        ' differs from the False used when loading.
        Try
            If title = "" Then
                title = Tools.GetAutoNameFromTime(True)
            End If
            ' LiveTV, Record and RTMP tasks always get the built-in picture, replacing any image
            ' the caller passed.
            Select Case download_from
                Case DownloadType.LiveTV
                    image = My.Resources.download_pic_tv
                Case DownloadType.Record, DownloadType.RTMP
                    image = My.Resources.noPic_record
            End Select
            ' No duplicate check is made here. IsExistURL and the default property answer that
            ' question for callers.
            Dim item As New ctl_download_item(download_from, url, title)
            With item
                .Cookie = cookie
                .Referer = referer
                .UserAgent = agent
                .Image = image
                .ImageUrl = ImageUrl
                AddHandler .SelectedChanged, AddressOf ItemDownload_Selected
                AddHandler .DownloadStatusChanged, AddressOf ItemDownloadStatusChanged
                ' Without auto start the new task waits, paused, for the Start button.
                If Not Config.DownloadAutoStart Then
                    .Status = DownloadStatus.Paused
                ElseIf CheckCanStartDownload() Then
                    item.StartDownload()
                Else
                    .Status = DownloadStatus.Waitting
                End If
            End With

            ' Adding the control raises ControlAdded, which updates the scroll bar, the check-all
            ' box and the ControlCountsChanged event.
            With Me.Panel_Download
                .SuspendLayout()
                .Controls.Add(item)
                .ResumeLayout()
            End With
            ' Returns True once the item is in the panel. On an exception the error is logged and
            ' the default False is returned.
            Return True
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Function
#End Region

#Region "Download Manager Button Click"
    ' Change Buttons Status
    Private Sub ChangedButtonsStatus()
        ' Every button and menu entry is first switched off, then turned back on from the current
        ' selection, so stale states never carry over. The one exception is Open Folder in the
        ' menu, which is always on.
        Try
            Dim pnl = Me.Panel_Download
            btnStart.IsEnabled = False
            btnPause.IsEnabled = False
            btnRemove.IsEnabled = False
            btnPlay.IsEnabled = False
            btnConvert.IsEnabled = False
            OpenFolderToolStripMenuItem.Enabled = True

            StartDownloadToolStripMenuItem.Enabled = False
            StopDownloadToolStripMenuItem.Enabled = False
            ConvertToolStripMenuItem.Enabled = False
            PlayToolStripMenuItem.Enabled = False
            RemoveToolStripMenuItem.Enabled = False
            CheckAllToolStripMenuItem.Enabled = False
            ClearCompeteToolStripMenuItem.Enabled = False

            ' Empty panel: only the check-all box is changed, being cleared and disabled, and
            ' every action stays off.
            If pnl.Controls.Count > 0 Then
                cbCheckAll.Enabled = True
                CheckAllToolStripMenuItem.Enabled = True

                Dim has_complete As Boolean = False
                Dim has_running As Boolean = False
                Dim has_stop As Boolean = False
                Dim i As Integer = 0
                Dim target As ctl_download_item = Nothing
                ' Counts the selected items in i and keeps the last selected one in target. target
                ' is only read when i is 1, so it is then the single selected item.
                For Each item As ctl_download_item In pnl.Controls
                    If item.Selected Then
                        With item
                            Select Case .Status
                                ' Complete sets has_complete, Waitting and Downloading set
                                ' has_running, and Paused, Error and Requesting set has_stop.
                                ' The flags add up, so a mixed selection enables the union of
                                ' their buttons.
                                Case DownloadStatus.Complete
                                    If Not has_complete Then
                                        has_complete = True
                                    End If
                                Case DownloadStatus.Waitting, DownloadStatus.Downloading
                                    If Not has_running Then
                                        has_running = True
                                    End If
                                Case DownloadStatus.Paused, DownloadStatus.Error, DownloadStatus.Requesting
                                    If Not has_stop Then
                                        has_stop = True
                                    End If
                            End Select
                            i += 1
                            target = item
                        End With
                    End If
                    ' Clear Complete looks at all items, selected or not, and is enabled if any
                    ' one is Complete.
                    If item.Status = DownloadStatus.Complete Then
                        ClearCompeteToolStripMenuItem.Enabled = True
                    End If
                Next
                If i > 0 Then
                    RemoveToolStripMenuItem.Enabled = True
                    OpenFolderToolStripMenuItem.Enabled = True
                    ' A Complete item in the selection enables the Play button for any number of
                    ' selected items. The Play menu entry is enabled only for a single selection.
                    If has_complete Then
                        btnRemove.IsEnabled = True
                        btnPlay.IsEnabled = True
                        btnConvert.IsEnabled = True
                        ConvertToolStripMenuItem.Enabled = True
                        If i = 1 Then
                            PlayToolStripMenuItem.Enabled = True
                            btnPlay.IsEnabled = True
                        End If
                    End If
                    ' For a single running LiveTV or RTMP item, Play is offered while it
                    ' downloads.
                    If has_running Then
                        btnPause.IsEnabled = True
                        btnRemove.IsEnabled = True
                        If i = 1 Then
                            If target.DownloadFrom = DownloadType.LiveTV Or target.DownloadFrom = DownloadType.RTMP Then
                                btnPlay.IsEnabled = True
                                PlayToolStripMenuItem.Enabled = True
                            End If
                        End If
                        StopDownloadToolStripMenuItem.Enabled = True
                    End If
                    ' For a single stopped LiveTV or RTMP item, Play and Convert are both offered
                    ' even though the task is not Complete.
                    If has_stop Then
                        btnStart.IsEnabled = True
                        btnRemove.IsEnabled = True
                        StartDownloadToolStripMenuItem.Enabled = True
                        If i = 1 Then
                            If target.DownloadFrom = DownloadType.LiveTV Or target.DownloadFrom = DownloadType.RTMP Then
                                btnPlay.IsEnabled = True
                                PlayToolStripMenuItem.Enabled = True
                                btnConvert.IsEnabled = True
                                ConvertToolStripMenuItem.Enabled = True
                            End If
                        End If
                    End If
                End If
            Else
                ' Reached when the panel is empty, so the check-all box cannot be used.
                cbCheckAll.Check(True) = False
                cbCheckAll.Enabled = False
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Items already Downloading or Complete are skipped. Waitting and Requesting items count as
    ''' startable here.
    ''' </summary>
    Private Sub Start()
        Try
            With Panel_Download
                For Each item As ctl_download_item In .Controls
                    If item.Selected Then
                        ' Every selected item that is neither Downloading nor Complete is started,
                        ' or put in Waitting when the limit is reached.
                        If Not item.Status = DownloadStatus.Downloading And Not item.Status = DownloadStatus.Complete Then
                            ' CheckCanStartDownload is asked again for each item. For example,
                            ' with a limit of 2, one running item and three selected Paused items,
                            ' the first is started and the other two go to Waitting if the starts
                            ' raise the running count.
                            If CheckCanStartDownload() Then
                                item.StartDownload()
                            Else
                                item.Status = DownloadStatus.Waitting
                            End If
                        End If
                    End If
                Next
            End With
            ChangedButtonsStatus()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' When confirmation is on, the message box is shown and the items are paused only on Yes.
    ''' </summary>
    Private Sub Pause()
        Try
            If Config.DownloadStopConfirm Then
                If Tools.MsgBox.Show(Lang.commStopConfirm, MsgboxType.Query, True, False) = DialogResult.Yes Then
                    _pause()
                End If
                ' Whatever the answer, the box's checkbox state after closing decides whether the
                ' question is asked next time: checked turns confirmation off.
                Config.DownloadStopConfirm = Not Tools.MsgBox.isChecked
            Else
                _pause()
            End If
            ChangedButtonsStatus()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Selected items in any other state are stopped, including Waitting and Requesting ones.
    ''' </summary>
    Private Sub _pause()
        Try
            With Panel_Download
                For Each item As ctl_download_item In .Controls
                    If item.Selected Then
                        ' Items in Error or Complete are left as they are.
                        If Not item.Status = DownloadStatus.Error And Not item.Status = DownloadStatus.Complete Then
                            item.StopDownload()
                        End If
                    End If
                Next
            End With
            ' Pausing frees slots, so waiting items are started right away up to the limit.
            AutoStartFromWaitingStatus()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same confirmation pattern as Pause, using DownloadDeleteConfirm. After removal the buttons,
    ''' the scroll bar and ControlCountsChanged are refreshed, because no handler reacts to controls
    ''' being removed.
    ''' </summary>
    Private Sub Remove()
        Try
            If Config.DownloadDeleteConfirm Then
                If Tools.MsgBox.Show(Lang.commRemoveConfirm, MsgboxType.Query, True, False) = DialogResult.Yes Then
                    _removeItems()
                End If
                Config.DownloadDeleteConfirm = Not Tools.MsgBox.isChecked
            Else
                _removeItems()
            End If
            ChangedButtonsStatus()
            ShowOrHideVerticalScroll()
            RaiseEvent ControlCountsChanged(Panel_Download.Controls.Count)
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Scrolling is switched off during removal and back on afterwards. ShowOrHideVerticalScroll
    ''' then decides whether the bar is really needed.
    ''' </summary>
    Private Sub _removeItems()
        Try
            With Panel_Download
                .SuspendLayout()
                Try
                    With Panel_Download
                        .AutoScroll = False
                        .VerticalScroll.Visible = False
                        ' The loop runs backwards so that removing the control at index i does not
                        ' shift the indices of the controls not yet visited.
                        For i As Integer = .Controls.Count - 1 To 0 Step -1
                            Dim item = CType(.Controls(i), ctl_download_item)
                            If item.Selected Then
                                ' Each removed item is stopped first, so no download keeps running
                                ' for a control that is no longer in the list.
                                item.StopDownload()
                                .Controls.Remove(item)
                            End If
                        Next
                        .AutoScroll = True
                    End With
                Catch ex As Exception
                    Tools.log(ex.ToString, True)
                End Try
                .ResumeLayout()
                ChangedButtonsStatus()
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Removes every Complete item, selected or not, after a confirmation that is always shown. It
    ''' does not use DownloadDeleteConfirm.
    ''' </summary>
    Private Sub ClearComplete()
        With Panel_Download
            .SuspendLayout()
            ' count is the last index. It is -1 when the panel is empty, in which case nothing is
            ' asked.
            Dim count = .Controls.Count - 1
            If count >= 0 Then
                If Tools.MsgBox.Show(Lang.commRemoveConfirm, MsgboxType.Query, False, False) = DialogResult.Yes Then
                    ' Iterates backwards for the same index-shifting reason as in _removeItems.
                    For i As Integer = count To 0 Step -1
                        Dim item = CType(.Controls.Item(i), ctl_download_item)
                        If item.Status = DownloadStatus.Complete Then
                            .Controls.Remove(item)
                        End If
                    Next
                End If
            End If
            .ResumeLayout()
        End With
    End Sub
    ''' <summary>
    ''' Only the first selected item in panel order is considered. The loop exits after it whether
    ''' or not the event was raised, so an unfinished non-live item does nothing.
    ''' </summary>
    Private Sub Play()
        Try
            With Panel_Download
                For Each item As ctl_download_item In .Controls
                    If item.Selected Then
                        If item.Status = DownloadStatus.Complete Then
                            RaiseEvent PlaySelected(item)
                        Else
                            If item.DownloadFrom = DownloadType.LiveTV Or item.DownloadFrom = DownloadType.RTMP Then
                                RaiseEvent PlaySelected(item)
                            End If
                        End If
                        Exit For
                    End If
                Next
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Collects the selected items whose FullName exists on disk, whatever their status. For
    ''' example, three selected items with one missing file give a two-path array.
    ''' </summary>
    Private Sub Convert()
        With Panel_Download
            Dim file_list() As String = Nothing
            Dim i As Integer = 0
            For Each item As ctl_download_item In .Controls
                If item.Selected Then
                    If File.Exists(item.FullName) Then
                        ' The array grows by one slot per match. It stays Nothing when there is no
                        ' match, which the check below handles.
                        ReDim Preserve file_list(i)
                        file_list(i) = item.FullName
                        i += 1
                    End If
                End If
            Next
            If file_list IsNot Nothing Then
                If file_list.Length >= 1 Then
                    RaiseEvent ConvertSelected(file_list)
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Always opens the configured download folder, not the folder of the selected item.
    ''' </summary>
    Private Sub OpenFolder()
        Tools.OpenFolder(Config.DownloadPath)
    End Sub
#End Region

#Region "Download Manager  Mouse Click"
    ' Handle Select Clicked
    Private Sub ItemDownload_Selected(ByVal selected As Boolean, ByVal sender As ctl_download_item, ByVal control_key As Boolean)
        Try
            btnRemove.IsEnabled = True
            ' A plain click makes a single selection by clearing every other item. A Ctrl click
            ' leaves the others as they are, adding to the selection.
            If Not control_key Then
                With Panel_Download
                    .SuspendLayout()
                    For Each item As ctl_download_item In .Controls
                        If Not item Is sender Then
                            item.Selected = False
                            item.control_key = False
                        End If
                    Next
                    .ResumeLayout()
                End With
            End If
            ChangedButtonsStatus()
            ' The check-all box is set to checked only when every item is selected. The first
            ' unselected item clears it and leaves the method.
            For Each item As ctl_download_item In Panel_Download.Controls
                If Not item.Selected Then
                    cbCheckAll.Check(False) = False
                    Exit Sub
                End If
            Next
            cbCheckAll.Check(False) = True
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub


    ' Handle Item Download Status
    Private Sub ItemDownloadStatusChanged(ByVal status As DownloadStatus, ByVal sender As ctl_download_item)
        Try
            ' For a selected item, the toolbar follows the status of the item that raised the
            ' event, not the whole selection. Other items' states do not affect these buttons
            ' here.
            If sender.Selected Then
                btnRemove.IsEnabled = True
                Select Case status
                    Case DownloadStatus.Waitting
                        btnStart.IsEnabled = False
                        btnPause.IsEnabled = False
                        btnPlay.IsEnabled = False
                        btnConvert.IsEnabled = False
                    Case DownloadStatus.Complete
                        btnStart.IsEnabled = False
                        btnPause.IsEnabled = False
                        btnPlay.IsEnabled = True
                        btnConvert.IsEnabled = True
                    Case DownloadStatus.Downloading
                        btnStart.IsEnabled = False
                        btnPause.IsEnabled = True
                        btnPlay.IsEnabled = False
                        btnConvert.IsEnabled = False
                    Case DownloadStatus.Paused, DownloadStatus.Error, DownloadStatus.Requesting
                        btnStart.IsEnabled = True
                        btnPause.IsEnabled = False
                        btnPlay.IsEnabled = False
                        btnConvert.IsEnabled = False
                End Select
            End If
            ' A finished or failed download frees a slot, so waiting items are started.
            If status = DownloadStatus.Complete Or status = DownloadStatus.Error Then
                AutoStartFromWaitingStatus()
            End If
        Catch
        End Try
    End Sub

    ' Handle Panel Download Click, Cancel All Selected And Disable All Selected Event
    Private Sub Panel_Download_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Download.Click
        Try
            ' Ctrl alone keeps the selection. Any other modifier combination, such as Ctrl+Shift,
            ' clears it like a plain click.
            If Not ModifierKeys = Keys.Control Then
                With Panel_Download
                    .SuspendLayout()
                    For Each item As ctl_download_item In .Controls
                        If item.Selected Then
                            item.Selected = False
                            item.control_key = False
                        End If
                    Next
                    .ResumeLayout()

                    btnStart.IsEnabled = False
                    btnPause.IsEnabled = False
                    btnRemove.IsEnabled = False
                    btnPlay.IsEnabled = False
                    btnConvert.IsEnabled = False

                    If cbCheckAll.Enabled Then
                        cbCheckAll.Check(False) = False
                    End If
                End With
            End If
        Catch
        End Try
    End Sub

    ' Handle txtUrl Changed
    Private Sub txtURL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtURL.TextChanged
        ' CheckVideoType is called as the user types. Its return value is not used here.
        Dim url = txtURL.Content.Trim
        If Not url = "" Then
            MySource1.CheckVideoType(url)
        End If
    End Sub

    Private Sub Panel_Download_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Panel_Download.ControlAdded
        ' Called for every added item, including those restored by LoadDownloadTask, so the scroll
        ' bar and the item count stay current.
        ShowOrHideVerticalScroll()

        If Panel_Download.Controls.Count > 0 Then
            cbCheckAll.Enabled = True
        Else
            cbCheckAll.Check(True) = False
            cbCheckAll.Enabled = False
        End If

        RaiseEvent ControlCountsChanged(Panel_Download.Controls.Count)
    End Sub
#End Region

#Region "Scroll Bar"
    ' Handle Scroll Bar Changed
    Private Sub UC_Scrollbar1_Scroll() Handles UC_Scrollbar1.Scroll
        Try
            With Panel_Download
                ' The custom scroll bar drives the panel's real scroll offset, whose range
                ' ShowOrHideVerticalScroll sets.
                .VerticalScroll.Value = UC_Scrollbar1.Value
            End With
        Catch
        End Try
    End Sub

    ' Show or Hide Vertical Scroll
    Public Sub ShowOrHideVerticalScroll()
        Try
            Dim rows, per_row, content_height As Integer
            With Panel_Download
                ' Scrolling is switched off first and turned back on only when the content is
                ' taller than the panel.
                .AutoScroll = False
                .VerticalScroll.Visible = False
                If .Controls.Count > 0 Then
                    Dim item = .Controls(0)
                    ' This assumes every item has the size and margins of the first one. Example:
                    ' width 705 and slot 350 give 2 per row; 7 items give 4 rows; a row of 106
                    ' gives 424, which is under 469, so the bar is hidden.
                    per_row = Math.Truncate(.Width / (item.Width + item.Margin.Left + item.Margin.Right))
                    ' If the panel is narrower than one item slot, per_row is 0, the division
                    ' gives infinity and the Integer conversion throws. The handler logs it,
                    ' leaving the bar as it was and AutoScroll off.
                    rows = Math.Ceiling(.Controls.Count / per_row)
                    content_height = (item.Height + item.Margin.Top + item.Margin.Bottom) * rows
                    If content_height > .Height Then
                        UC_Scrollbar1.Visible = True
                        ' The bar's range is the hidden overflow. In the example above, 7 items in
                        ' rows of 106 give 742; against a height of 469, Maximum is 273.
                        UC_Scrollbar1.Maximum = content_height - .Height
                        .AutoScroll = True
                    Else
                        UC_Scrollbar1.Visible = False
                    End If
                Else
                    UC_Scrollbar1.Visible = False
                End If
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
#End Region

#Region "Resize"
    ' Hide Vertical Scroll And Setting Width When Resize Begin
    Public Sub ResizeBegin()
        ' With more than 3 items, scrolling is hidden and the panel is set to the width of
        ' ctl_line_top plus 5 while the window is being resized.
        Try
            With Panel_Download
                If .Controls.Count > 3 Then
                    .VerticalScroll.Visible = False
                    .AutoScroll = False
                    .Width = ctl_line_top.Width + 5
                End If
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ' Resize Panel Width And Show Vertical Scroll When Resize End
    Public Sub ResizeEnd()
        Try
            Dim per_row As Integer
            With Panel_Download
                If .Controls.Count > 3 Then
                    Dim item = .Controls(0)
                    ' Recomputes how many item slots fit across the current width.
                    per_row = Math.Truncate(.Width / (item.Width + item.Margin.Left + item.Margin.Right))
                    ' For example, width 705 and slot 350 give 2 per row, so new_width is 720.
                    ' Since 720 is at least 705, the panel becomes 720 wide, leaving 20 pixels
                    ' beyond the items.
                    Dim new_width = (item.Width + item.Margin.Left + item.Margin.Right) * per_row + 20
                    ' The panel only grows here. Setting .Width by the difference has the same
                    ' effect as assigning new_width.
                    If new_width >= .Width Then
                        .Width += new_width - .Width
                    End If
                    ShowOrHideVerticalScroll()
                    .Refresh()
                End If
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
#End Region

#Region "MouseWheel "
    ' Handle Mouse Wheel
    Public Sub Mouse_Wheel(ByVal Point As System.Drawing.Point, ByVal Delta As Integer)
        ' Point is in screen coordinates, so the panel's bounds are converted to the screen
        ' through this control before the hit test.
        Dim rect As Rectangle
        Try
            With Panel_Download
                ' Wheel input is ignored unless the custom bar is shown, that is, unless the
                ' content overflows.
                If UC_Scrollbar1.Visible Then
                    rect = New Rectangle(.Location.X, .Location.Y, .Width, .Height)
                    If Me.RectangleToScreen(rect).Contains(Point) Then
                        ' One wheel notch, where Delta is 120, moves 12 pixels. A positive delta
                        ' lowers the offset and scrolls up. AutoScrollPosition takes a positive
                        ' offset here.
                        .AutoScrollPosition = New System.Drawing.Point(0, CInt(.VerticalScroll.Value - Delta / 10))
                        If UC_Scrollbar1.Visible Then
                            ' Copies the panel's offset back so the custom bar's thumb matches the
                            ' wheel scroll.
                            UC_Scrollbar1.Value = .VerticalScroll.Value
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
#End Region

#Region "Button Click"
    ' Handle txtUrl Download click
    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.MyClick
        ' A URL that CheckVideoType recognises is queued as a plain URL download with default
        ' title and image.
        Dim url As String = txtURL.Content.Trim
        If Not url = "" Then
            If MySource1.CheckVideoType(url) > 0 Then
                AddToDownload(DownloadType.URL, url)
            Else
                ' Redirect Download
                Dim msg = Lang.downloadURLNotSupport
                With My.Forms.frmMain
                    ' When not yet recording, the user is asked before recording is enabled. When
                    ' already recording, the URL goes straight to the advanced recorder.
                    If Not .isRecording Then
                        If Tools.MsgBox.Show(msg, MsgboxType.Query, False, False) = DialogResult.Yes Then
                            .EnableRecord()
                            .OpenAdvancedRecorder(url)
                        End If
                    Else
                        .OpenAdvancedRecorder(url)
                    End If
                End With
            End If
        End If
    End Sub

    Private Sub btnStart_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.MyClick
        Start()
    End Sub
    Private Sub btnPause_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.MyClick
        Pause()
    End Sub
    Private Sub btnRemove_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.MyClick
        Remove()
    End Sub
    Private Sub btnPlay_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.MyClick
        Play()
    End Sub
    Private Sub btnConvert_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.MyClick
        Convert()
    End Sub
    Private Sub btnOpen_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.MyClick
        OpenFolder()
    End Sub
#End Region

#Region "Checkbox Click"
    ' Handle Check All Item

    Private Sub CheckAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllToolStripMenuItem.Click
        ' Checking the box through the menu relies on its CheckedChanged handler to select every
        ' item, then refreshes the buttons.
        cbCheckAll.Check(True) = True
        ChangedButtonsStatus()
    End Sub
    Private Sub cbCheckAll_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbCheckAll.CheckedChanged
        ' Every item's Selected and control_key are set to the box's state, so checking selects
        ' all items and unchecking clears all of them.
        For Each item As ctl_download_item In Panel_Download.Controls
            item.Selected = cbCheckAll.Check(True)
            item.control_key = cbCheckAll.Check(True)
        Next
        ChangedButtonsStatus()
    End Sub

#End Region

#Region "Context Menu Click"
    Private Sub cmdDownload_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmdDownload.Opening
        ' Runs on every opening, so the menu entries reflect the current selection and the current
        ' language.
        ChangedButtonsStatus()
        StartDownloadToolStripMenuItem.Text = Lang.btnStart
        StopDownloadToolStripMenuItem.Text = Lang.btnPause
        RemoveToolStripMenuItem.Text = Lang.btnRemove
        ConvertToolStripMenuItem.Text = Lang.btnConvert
        PlayToolStripMenuItem.Text = Lang.btnPlay
        OpenFolderToolStripMenuItem.Text = Lang.btnOpenFolder
        CheckAllToolStripMenuItem.Text = Lang.commCheckAll
        ClearCompeteToolStripMenuItem.Text = Lang.commClearComplete
    End Sub

    Private Sub ClearCompeteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCompeteToolStripMenuItem.Click
        ClearComplete()
    End Sub

    Private Sub StartDownloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDownloadToolStripMenuItem.Click
        Start()
    End Sub
    Private Sub StopDownloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopDownloadToolStripMenuItem.Click
        Pause()
    End Sub
    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        Remove()
    End Sub
    Private Sub ConvertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertToolStripMenuItem.Click
        Convert()
    End Sub
    Private Sub PlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayToolStripMenuItem.Click
        Play()
    End Sub
    Private Sub OpenFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderToolStripMenuItem.Click
        OpenFolder()
    End Sub
#End Region



End Class
