Imports System.Text
Imports System.IO
Imports EpisodeDownloader.Zenvitor

''' <summary>
''' One file in the convert list: its preview picture, name, length and size, the audio track and
''' subtitle it will be converted with (chosen from cmsAudio and cmsSubtitle), and the conversion
''' status and progress. The edit settings (Trim, Crop, Effect, Subtitle, Audio) are read by
''' Converter and replaced by frmEditVideo.
''' </summary>
Public Class ctl_convert_item

#Region "Control Event"
    Public Event SelectedChanged(ByVal sender As ctl_convert_item, ByVal selected As Boolean)
    Public Event Delete(ByVal sender As ctl_convert_item)
#End Region

#Region "Color"
    Private Color_MouseHover_BG As Color = Color.FromArgb(50, 50, 50)
    Private Color_MouseHover_Line As Color = Color.FromArgb(24, 24, 24)
    Private Color_MouseLeave As Color = Color.FromArgb(39, 39, 39)
    Private Color_Selected As Color = Color.FromArgb(68, 68, 68)
    Private Color_Selected_BG As Color = Color.FromArgb(50, 50, 50)
#End Region

#Region "Properties"
    Private _selected As Boolean = False
    Private mouse_enter As Boolean = False
    Public Property Selected As Boolean
        Set(value As Boolean)
            _selected = value
            If _selected Then
                Me.BackColor = Color_Selected
                Panel_BG.BackColor = Color_Selected_BG
            ElseIf mouse_enter Then
                Me.BackColor = Color_MouseHover_Line
                Panel_BG.BackColor = Color_MouseHover_BG
            Else
                Me.BackColor = Color_MouseLeave
                Panel_BG.BackColor = Color_MouseLeave
            End If
        End Set
        Get
            Return _selected
        End Get
    End Property

    ''' <summary>
    ''' While True the audio and subtitle menus do not open. Set from the convert thread too, so it
    ''' touches no control.
    ''' </summary>
    Public Property isConverting As Boolean = False

    Public Property MediaInfo As MediaInfoWrapper.MediaInfo = Nothing
    ''' <summary>
    ''' Invalid until the constructor has read the file.
    ''' </summary>
    Public Property MediaFileType As Zenvitor.Mplayer.MediaFileType = Zenvitor.Mplayer.MediaFileType.Invalid

    ''' <summary>
    ''' The file has audio or video and a known length, which Converter and the players divide by.
    ''' </summary>
    Public ReadOnly Property IsValidMediaFile As Boolean
        Get
            If MediaFileType = Zenvitor.Mplayer.MediaFileType.Invalid Then Return False
            Return IsNumeric(MediaInfo.General(0).PlayTime)
        End Get
    End Property

    Public Property InputFullName As String = ""
    Public Property OutputFullName As String = ""
    ''' <summary>
    ''' The input name without folder and extension, usable as an output file name.
    ''' </summary>
    Public Property SafeName As String = ""
    ''' <summary>
    ''' A frame from a third of the way in; Nothing for audio-only files or when no picture could
    ''' be taken.
    ''' </summary>
    Public Property PreviewImage As Image = Nothing

    Public Property Trim As TrimInfo = New TrimInfo
    Public Property Crop As CropInfo = New CropInfo
    Public Property Effect As EffectInfo = New EffectInfo
    Public Property Subtitle As SubtitleInfo = New SubtitleInfo
    Public Property Audio As AudioInfo = New AudioInfo
    Public Property LastMenuNav As LastMenu = LastMenu.Trim

    Private _status As ConvertStatus = ConvertStatus.None
    ''' <summary>
    ''' Set from the convert threads as well. The value is kept at once; the icon follows on the
    ''' control's thread.
    ''' </summary>
    Public Property ConvertStatus As ConvertStatus
        Set(value As ConvertStatus)
            _status = value
            RunOnControlThread("show_status", value)
        End Set
        Get
            Return _status
        End Get
    End Property

    Private _processValue As Integer = 0
    ''' <summary>
    ''' Progress from 0 to 100, set from the convert threads.
    ''' </summary>
    Public Property ProcessValue As Integer
        Set(value As Integer)
            _processValue = value
            RunOnControlThread("show_progress", value)
        End Set
        Get
            Return _processValue
        End Get
    End Property

    ''' <summary>
    ''' Seconds actually encoded, which the merge adds up.
    ''' </summary>
    Public Property ConvertedDuration As Integer = 0
    Public Property Log As StringBuilder = New StringBuilder

    ''' <summary>
    ''' A video whose one audio track is Vorbis: Converter dumps the video and the audio apart first.
    ''' </summary>
    Public Property AudioIsVorbis As Boolean = False
    Public Property AudioIsVorbis_DumpFileMKV As String = ""
    Public Property AudioIsVorbis_DumpFileWAV As String = ""
    ''' <summary>
    ''' Matroska tracks with header-stripping compression, which mencoder cannot read: Converter
    ''' first writes an uncompressed copy to HeaderStripping_FullName.
    ''' </summary>
    Public Property HeaderStripping As Boolean = False
    Public Property HeaderStripping_FullName As String = ""
#End Region

#Region "Do something"
    Private DoSomething As New delegateDoSomething(AddressOf Do_Something)
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)

    Private Sub RunOnControlThread(ByVal ActionType As String, ByVal Args As Object)
        If Me.InvokeRequired Then
            Me.BeginInvoke(DoSomething, ActionType, Args)
        Else
            Do_Something(ActionType, Args)
        End If
    End Sub

    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Try
            Select Case ActionType
                Case "show_progress"
                    MyProgressBar1.Value = Math.Max(0, Math.Min(100, CInt(Args)))
                Case "show_status"
                    PicStatus.Visible = True
                    MyProgressBar1.Visible = False
                    lblFinished.Visible = False
                    Select Case CType(Args, ConvertStatus)
                        Case ConvertStatus.Waitting
                            PicStatus.Image = My.Resources.convert_waiting
                            MyProgressBar1.Value = 0
                            MyProgressBar1.Visible = True
                        Case ConvertStatus.Converting
                            PicStatus.Image = My.Resources.convert_Converting
                            MyProgressBar1.Visible = True
                        Case ConvertStatus.Complete
                            PicStatus.Image = My.Resources.convert_complete
                            lblFinished.Visible = True
                        Case ConvertStatus.Error
                            PicStatus.Image = My.Resources.convert_error
                        Case ConvertStatus.Pause
                            PicStatus.Image = My.Resources.convert_pause
                        Case ConvertStatus.None
                            PicStatus.Visible = False
                    End Select
            End Select
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
#End Region

    Public Sub New(ByVal FileName As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            InputFullName = FileName
            SafeName = Tools.RemoveInvalidChars(Path.GetFileNameWithoutExtension(FileName))
            lblTitle.Text = Path.GetFileName(FileName)
            lblFinished.Text = Lang.commFinished

            MediaInfo = New MediaInfoWrapper.MediaInfo(FileName)
            MediaFileType = Tools.CheckMediaFileType(MediaInfo)
            If Not IsValidMediaFile Then Exit Sub

            Audio.Count = MediaInfo.AudioCount
            Audio.Enable = MediaInfo.AudioCount > 0
            Subtitle.Count = MediaInfo.TextCount
            CheckSpecialCase()

            ShowMediaInfo()
            If MediaFileType = Zenvitor.Mplayer.MediaFileType.AudioOnly Then
                Pic.Image = My.Resources.only_audio
                picSubtitle.Visible = False
                llSubtitle.Visible = False
                llSubtitle.Enabled = False
            Else
                PreviewImage = GetPreviewImage()
                If PreviewImage IsNot Nothing Then Pic.Image = PreviewImage
            End If

            InitAudioMenu()
            InitSubtitleMenu()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Length, picture size and file size, e.g. "00:02:03, 640x480, 12.35 MB".
    ''' </summary>
    Private Sub ShowMediaInfo()
        Dim info As New List(Of String)
        With MediaInfo.General(0)
            info.Add(Tools.FormatTimeFromSecondsToHHMMSS(CLng(CDbl(.PlayTime) / 1000)))
            If MediaInfo.VideoCount > 0 Then info.Add(String.Format("{0}x{1}", MediaInfo.Video(0).Width, MediaInfo.Video(0).Height))
            If IsNumeric(.FileSize) Then info.Add(Tools.FormatSizeFromByte(CDbl(.FileSize), 2))
        End With
        lblInfo.Text = String.Join(", ", info.ToArray)
    End Sub

    ''' <summary>
    ''' Reads what Converter must work around from the streams' Inform text.
    ''' </summary>
    Private Sub CheckSpecialCase()
        With MediaInfo
            For i As Integer = 0 To .VideoCount - 1
                If InformValue(.Video(i).Inform, "Muxing mode") = "Header stripping" Then HeaderStripping = True
            Next
            For i As Integer = 0 To .AudioCount - 1
                If InformValue(.Audio(i).Inform, "Muxing mode") = "Header stripping" Then HeaderStripping = True
                If InformValue(.Audio(i).Inform, "Format") = "Vorbis" And .VideoCount > 0 And .AudioCount = 1 Then AudioIsVorbis = True
            Next
        End With
        If HeaderStripping Then
            HeaderStripping_FullName = Path.Combine(Config.UserAppDataPath, "tmp_" & Path.GetRandomFileName & ".mkv")
        End If
    End Sub

    ''' <summary>
    ''' The value of one "Name : value" line of a MediaInfo Inform text, or "".
    ''' </summary>
    Private Function InformValue(ByVal inform As String, ByVal name As String) As String
        If inform Is Nothing Then Return ""
        Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(inform, "^" & System.Text.RegularExpressions.Regex.Escape(name) & "\s*:\s*([^\r\n]*)", System.Text.RegularExpressions.RegexOptions.Multiline)
        Return m.Groups(1).Value.Trim
    End Function

#Region "Preview image"
    Private Function GetPreviewImage() As Image
        Dim seconds As Integer = CInt(CDbl(MediaInfo.General(0).PlayTime) / 1000) \ 3
        Dim img As Image = GetPreviewImage_ffmpeg(seconds)
        If img Is Nothing Then img = GetPreviewImage_mplayer(seconds)
        Return img
    End Function

    ''' <summary>
    ''' One frame at the given second, written by ffmpeg to a png in Config.dirTemp.
    ''' </summary>
    Private Function GetPreviewImage_ffmpeg(ByVal seconds As Integer) As Image
        Dim png As String = Path.Combine(Config.dirTemp, Path.GetRandomFileName & ".png")
        Try
            Dim args As String = String.Format("-loglevel error -ss {0} -i ""{1}"" -vframes 1 -an -y ""{2}""", seconds, InputFullName, png)
            RunPreviewProcess(Application.StartupPath & "\" & Func.FFMpegName, args, Config.dirTemp, Func.pid_getPreviewImage_ffmpeg)
            If File.Exists(png) Then Return LoadPreviewImage(png)
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        Finally
            Try
                If File.Exists(png) Then File.Delete(png)
            Catch ex As Exception
            End Try
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' The same with mplayer, which writes 00000001.png into its own folder under Config.dirTemp.
    ''' </summary>
    Private Function GetPreviewImage_mplayer(ByVal seconds As Integer) As Image
        Dim dir As String = Path.Combine(Config.dirTemp, Path.GetRandomFileName)
        Try
            Directory.CreateDirectory(dir)
            Dim args As String = String.Format("-really-quiet -nosound -ss {0} -frames 1 -vo png ""{1}""", seconds, InputFullName)
            RunPreviewProcess(Application.StartupPath & "\" & Func.MplayerName, args, dir, Func.pid_getPreviewImage_mplayer)
            Dim pngs() As String = Directory.GetFiles(dir, "*.png")
            If pngs.Length > 0 Then
                Array.Sort(pngs)
                Return LoadPreviewImage(pngs(0))
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        Finally
            Try
                If Directory.Exists(dir) Then Directory.Delete(dir, True)
            Catch ex As Exception
            End Try
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs the tool for at most 15 seconds. Its id is kept in pid while it runs, so it can be ended
    ''' from outside, and is -1 again afterwards.
    ''' </summary>
    Private Sub RunPreviewProcess(ByVal exe As String, ByVal args As String, ByVal workingDirectory As String, ByRef pid As Long)
        Dim p As New Process
        With p.StartInfo
            .FileName = exe
            .Arguments = args
            .WorkingDirectory = workingDirectory
            .UseShellExecute = False
            .CreateNoWindow = True
        End With
        Try
            p.Start()
            pid = p.Id
            If Not p.WaitForExit(15000) Then p.Kill()
        Finally
            pid = -1
            p.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A copy at most 320 pixels wide, so the png is not kept open and can be deleted.
    ''' </summary>
    Private Function LoadPreviewImage(ByVal fileName As String) As Image
        Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Using src As Image = Image.FromStream(fs)
                If src.Width <= 320 Then Return New Bitmap(src)
                Return New Bitmap(src, 320, Math.Max(1, CInt(src.Height * 320 / src.Width)))
            End Using
        End Using
    End Function
#End Region

#Region "Audio and subtitle menus"
    ''' <summary>
    ''' One entry per audio track (AudioID is the track's index among the audio tracks), then "No
    ''' audio" and "Add audio". Files added later go before those two.
    ''' </summary>
    Private Sub InitAudioMenu()
        cmsAudio.Items.Clear()
        For i As Integer = 0 To MediaInfo.AudioCount - 1
            Dim inform As String = MediaInfo.Audio(i).Inform
            Dim parts As New List(Of String)
            For Each name As String In New String() {"Format", "Language", "Channel(s)"}
                Dim value As String = InformValue(inform, name)
                If value <> "" Then parts.Add(value)
            Next
            Dim menu As New ctl_menu_item
            With menu
                .Text = String.Format("{0}. {1}", i + 1, String.Join(", ", parts.ToArray))
                .AudioID = i
                .AudioType = ctl_menu_item.BuildIn_PlugIn.BuildIn
            End With
            AddMenuItem(cmsAudio, menu, AddressOf AudioMenu_Click)
        Next
        AddMenuItem(cmsAudio, NewEventMenu(ctl_menu_item.ToolStripMenuItemEventType.No, Lang.btnNoAudio), AddressOf AudioMenu_Click)
        AddMenuItem(cmsAudio, NewEventMenu(ctl_menu_item.ToolStripMenuItemEventType.Additional, Lang.btnAddAudio), AddressOf AudioMenu_Click)
        ShowAudio()
    End Sub

    ''' <summary>
    ''' One entry per built-in subtitle (SubtitleID is its index among the text tracks, as in the
    ''' editor's list), then "No subtitle" and "Add subtitle".
    ''' </summary>
    Private Sub InitSubtitleMenu()
        cmsSubtitle.Items.Clear()
        For i As Integer = 0 To MediaInfo.TextCount - 1
            With MediaInfo.Text(i)
                Dim title As String = .Title
                If title = "" Then title = .LanguageString
                Dim menu As New ctl_menu_item
                menu.Text = String.Format("{0}. {1}", i + 1, String.Join(", ", New String() {title, .Codec}.Where(Function(s) s <> "").ToArray))
                menu.SubtitleID = i
                menu.SubtitleType = ctl_menu_item.BuildIn_PlugIn.BuildIn
                AddMenuItem(cmsSubtitle, menu, AddressOf SubtitleMenu_Click)
            End With
        Next
        AddMenuItem(cmsSubtitle, NewEventMenu(ctl_menu_item.ToolStripMenuItemEventType.No, Lang.btnNoSubtitle), AddressOf SubtitleMenu_Click)
        AddMenuItem(cmsSubtitle, NewEventMenu(ctl_menu_item.ToolStripMenuItemEventType.Additional, Lang.btnAddSubtitle), AddressOf SubtitleMenu_Click)
        ShowSubtitle()
    End Sub

    Private Function NewEventMenu(ByVal type As ctl_menu_item.ToolStripMenuItemEventType, ByVal text As String) As ctl_menu_item
        Dim menu As New ctl_menu_item
        menu.EventType = type
        menu.Text = text
        Return menu
    End Function

    ''' <summary>
    ''' Files go in before the last two entries ("No" and "Add").
    ''' </summary>
    Private Sub AddMenuItem(ByVal cms As ContextMenuStrip, ByVal menu As ctl_menu_item, ByVal handler As EventHandler)
        AddHandler menu.Click, handler
        If menu.EventType = ctl_menu_item.ToolStripMenuItemEventType.NoneEvent And menu.FullName <> "" Then
            cms.Items.Insert(cms.Items.Count - 2, menu)
        Else
            cms.Items.Add(menu)
        End If
    End Sub

    ''' <summary>
    ''' The menu entry for a file, added on first use.
    ''' </summary>
    Private Function FileMenu(ByVal cms As ContextMenuStrip, ByVal fileName As String, ByVal handler As EventHandler) As ctl_menu_item
        For Each menu As ctl_menu_item In cms.Items
            If menu.FullName = fileName Then Return menu
        Next
        Dim newMenu As New ctl_menu_item
        newMenu.FullName = fileName
        newMenu.AudioType = ctl_menu_item.BuildIn_PlugIn.PlugIn
        newMenu.SubtitleType = ctl_menu_item.BuildIn_PlugIn.PlugIn
        newMenu.Text = newMenu.ShortName
        AddMenuItem(cms, newMenu, handler)
        Return newMenu
    End Function

    Private Function BrowseFile(ByVal filter As String) As String
        Dim dlg As New OpenFileDialog
        With dlg
            .Multiselect = False
            .Filter = filter
            If .ShowDialog = DialogResult.OK Then Return .FileName
        End With
        Return ""
    End Function

    Private Sub AudioMenu_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim menu As ctl_menu_item = DirectCast(sender, ctl_menu_item)
            Select Case menu.EventType
                Case ctl_menu_item.ToolStripMenuItemEventType.No
                    Audio.Enable = False
                Case ctl_menu_item.ToolStripMenuItemEventType.Additional
                    Dim fileName As String = BrowseFile(Lang.commSupportedAduioFiles & "(*.mp3,*.wav,*.wma,*.aac,*.ac3,*.ogg,*.m4a)|*.mp3;*.wav;*.wma;*.aac;*.ac3;*.ogg;*.m4a")
                    If fileName = "" Then Exit Sub
                    FileMenu(cmsAudio, fileName, AddressOf AudioMenu_Click)
                    Audio.Enable = True
                    Audio.UseAudioID = False
                    Audio.AudioFile = fileName
                Case Else
                    Audio.Enable = True
                    If menu.AudioType = ctl_menu_item.BuildIn_PlugIn.BuildIn Then
                        Audio.UseAudioID = True
                        Audio.AudioID = menu.AudioID
                        Audio.MplayerAID = menu.AudioID
                    Else
                        Audio.UseAudioID = False
                        Audio.AudioFile = menu.FullName
                    End If
            End Select
            ShowAudio()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Sub SubtitleMenu_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim menu As ctl_menu_item = DirectCast(sender, ctl_menu_item)
            Select Case menu.EventType
                Case ctl_menu_item.ToolStripMenuItemEventType.No
                    Subtitle.Enabled = False
                Case ctl_menu_item.ToolStripMenuItemEventType.Additional
                    Dim fileName As String = BrowseFile(Lang.commSupportedSubtitleFiles & "(*.srt,*.ass)|*.srt;*.ass")
                    If fileName = "" Then Exit Sub
                    Subtitle.Enabled = True
                    Subtitle.UseSubtitleID = False
                    Subtitle.SubtitleFile = fileName
                Case Else
                    Subtitle.Enabled = True
                    If menu.SubtitleType = ctl_menu_item.BuildIn_PlugIn.BuildIn Then
                        Subtitle.UseSubtitleID = True
                        Subtitle.SubtitleID = menu.SubtitleID
                    Else
                        Subtitle.UseSubtitleID = False
                        Subtitle.SubtitleFile = menu.FullName
                    End If
            End Select
            ShowSubtitle()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the chosen audio on llAudio (Tag "no" for the translatable "No audio") and ticks it in
    ''' the menu.
    ''' </summary>
    Private Sub ShowAudio()
        Dim current As ctl_menu_item = Nothing
        For Each menu As ctl_menu_item In cmsAudio.Items
            If Not Audio.Enable Then
                menu.Checked = menu.EventType = ctl_menu_item.ToolStripMenuItemEventType.No
            ElseIf menu.EventType <> ctl_menu_item.ToolStripMenuItemEventType.NoneEvent Then
                menu.Checked = False
            ElseIf Audio.UseAudioID Then
                menu.Checked = menu.AudioType = ctl_menu_item.BuildIn_PlugIn.BuildIn And menu.AudioID = Audio.AudioID
            Else
                menu.Checked = menu.FullName = Audio.AudioFile
            End If
            If menu.Checked Then current = menu
        Next
        If current Is Nothing Or Not Audio.Enable Then
            llAudio.Text = Lang.btnNoAudio
            llAudio.Tag = "no"
        Else
            llAudio.Text = current.Text
            llAudio.Tag = ""
        End If
        ResetSubtitleTextLocation()
    End Sub

    ''' <summary>
    ''' Shows the chosen subtitle on llSubtitle (Tag "no" for "No subtitle"); an external file gets
    ''' a menu entry of its own.
    ''' </summary>
    Private Sub ShowSubtitle()
        If Subtitle.Enabled And Not Subtitle.UseSubtitleID And Subtitle.SubtitleFile <> "" Then
            FileMenu(cmsSubtitle, Subtitle.SubtitleFile, AddressOf SubtitleMenu_Click)
        End If
        Dim current As ctl_menu_item = Nothing
        For Each menu As ctl_menu_item In cmsSubtitle.Items
            If Not Subtitle.Enabled Then
                menu.Checked = menu.EventType = ctl_menu_item.ToolStripMenuItemEventType.No
            ElseIf menu.EventType <> ctl_menu_item.ToolStripMenuItemEventType.NoneEvent Then
                menu.Checked = False
            ElseIf Subtitle.UseSubtitleID Then
                menu.Checked = menu.SubtitleType = ctl_menu_item.BuildIn_PlugIn.BuildIn And menu.SubtitleID = Subtitle.SubtitleID
            Else
                menu.Checked = menu.FullName = Subtitle.SubtitleFile
            End If
            If menu.Checked Then current = menu
        Next
        If current Is Nothing Or Not Subtitle.Enabled Then
            llSubtitle.Text = Lang.btnNoSubtitle
            llSubtitle.Tag = "no"
        Else
            llSubtitle.Text = current.Text
            llSubtitle.Tag = ""
        End If
        ResetSubtitleTextLocation()
    End Sub

    ''' <summary>
    ''' The editor may have changed the subtitle; the link and menu follow it.
    ''' </summary>
    Public Sub CheckSubtitleAfterVideoEdit()
        Try
            ShowSubtitle()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fits both links to their text (at most 220 pixels) and puts the subtitle icon and link just
    ''' after the audio link.
    ''' </summary>
    Public Sub ResetSubtitleTextLocation()
        llAudio.Width = Math.Min(TextRenderer.MeasureText(llAudio.Text, llAudio.Font).Width + 4, 220)
        llSubtitle.Width = Math.Min(TextRenderer.MeasureText(llSubtitle.Text, llSubtitle.Font).Width + 4, 220)
        picSubtitle.Left = llAudio.Right + 15
        llSubtitle.Left = picSubtitle.Right + 2
    End Sub

    Private Sub llAudio_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llAudio.LinkClicked
        If isConverting Then Exit Sub
        cmsAudio.Show(llAudio, New Point(0, llAudio.Height))
    End Sub

    Private Sub llSubtitle_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llSubtitle.LinkClicked
        If isConverting Then Exit Sub
        cmsSubtitle.Show(llSubtitle, New Point(0, llSubtitle.Height))
    End Sub
#End Region

#Region "Mouse"
    ''' <summary>
    ''' A click selects the item and tells the list, which deselects the others. The delete button
    ''' selects it first, since the list removes the selected item.
    ''' </summary>
    Private Sub ItemConvert_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, lblTitle.MouseDown, lblInfo.MouseDown, MyProgressBar1.MyMouseDown, Panel_Image_BG_Black.MouseDown, Panel_BG.MouseDown, Panel_Image_BG_Gray.MouseDown, Pic.MouseDown, picTime.MouseDown, picAudio.MouseDown, picSubtitle.MouseDown, lblFinished.MouseDown, btnDelete.MouseDown, PicStatus.MouseDown
        Try
            Me.Selected = True
            RaiseEvent SelectedChanged(Me, Me.Selected)
            If sender Is btnDelete Then RaiseEvent Delete(Me)
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Sub ItemConvert_MouseEnter(sender As Object, e As System.EventArgs) Handles Pic.MouseEnter, lblTitle.MouseEnter, lblInfo.MouseEnter, MyProgressBar1.MyMouseEnter, Panel_Image_BG_Black.MouseEnter, Panel_BG.MouseEnter, Panel_Image_BG_Gray.MouseEnter, picTime.MouseEnter, picAudio.MouseEnter, picSubtitle.MouseEnter, llAudio.MouseEnter, llSubtitle.MouseEnter, lblFinished.MouseEnter, btnDelete.MouseEnter, PicStatus.MouseEnter, Me.MouseEnter
        If Not Me.Selected Then
            Me.BackColor = Color_MouseHover_Line
            Panel_BG.BackColor = Color_MouseHover_BG
        End If
        If sender Is btnDelete Then ToolTip1.SetToolTip(btnDelete, Lang.btnRemove)
        mouse_enter = True
    End Sub

    Private Sub ItemConvert_MouseLeave(sender As Object, e As System.EventArgs) Handles Pic.MouseLeave, lblTitle.MouseLeave, lblInfo.MouseLeave, MyProgressBar1.MyMouseLeave, Panel_Image_BG_Black.MouseLeave, Panel_BG.MouseLeave, Panel_Image_BG_Gray.MouseLeave, picTime.MouseLeave, picAudio.MouseLeave, picSubtitle.MouseLeave, llAudio.MouseLeave, llSubtitle.MouseLeave, lblFinished.MouseLeave, btnDelete.MouseLeave, PicStatus.MouseLeave, Me.MouseLeave
        If Not Me.Selected Then
            Me.BackColor = Color_MouseLeave
            Panel_BG.BackColor = Color_MouseLeave
        End If
        mouse_enter = False
    End Sub

    Private Sub ItemConvert_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Selected = Me.Selected
    End Sub

    ''' <summary>
    ''' The status icon opens the conversion log, copied as it is now.
    ''' </summary>
    Private Sub PicStatus_Click(sender As System.Object, e As System.EventArgs) Handles PicStatus.Click
        Try
            Dim frm As New frmLog
            With frm
                .Log = Me.Log.ToString
                .Owner = Me.FindForm
                .Show()
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
#End Region

End Class
