Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Helpers used unqualified all over the program. Text and network work that the library already
''' does is handed to GarvoVia.Tools. Nothing here that only Windows has runs on another system.
''' </summary>
Module Tools

    Private ReadOnly IsWindows As Boolean = (Environment.OSVersion.Platform = PlatformID.Win32NT)
    Private ReadOnly log_lock As New Object

#Region "Nested classes"
    ''' <summary>
    ''' The program's own message box (frmMsgbox). isChecked keeps the "don't ask again" box of the
    ''' last Show.
    ''' </summary>
    Public Class MsgBox
        Public Shared Property isChecked As Boolean = False

        Public Shared Function Show(ByVal Prompt As String, Optional ByVal Type As MsgboxType = MsgboxType.Information, Optional ByVal ShowDontAskCheckBox As Boolean = False, Optional ByVal ShowBuyButton As Boolean = False) As DialogResult
            Using f As New frmMsgbox(If(Prompt, ""), Type, ShowDontAskCheckBox)
                f.ShowBuyButton = ShowBuyButton
                Dim r As DialogResult = f.ShowDialog()
                isChecked = f.CheckedStatus
                Return r
            End Using
        End Function
    End Class

    ''' <summary>
    ''' The drop shadow of a borderless window (class style CS_DROPSHADOW). Dialogs take it off the
    ''' main window while they are open. Only Windows has it; elsewhere the calls change nothing.
    ''' </summary>
    Public Class Shadow
        Private Declare Function GetClassLong Lib "user32" Alias "GetClassLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
        Private Declare Function SetClassLong Lib "user32" Alias "SetClassLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
        Private Const GCL_STYLE As Integer = -26
        Private Const CS_DROPSHADOW As Integer = &H20000

        Public Shared Sub SetWindowShadow(ByVal hWnd As IntPtr)
            SetShadow(hWnd, True)
        End Sub

        Public Shared Sub CancelWindowShadow(ByVal hWnd As IntPtr)
            SetShadow(hWnd, False)
        End Sub

        Private Shared Sub SetShadow(ByVal hWnd As IntPtr, ByVal shadow As Boolean)
            If Not IsWindows Then Return
            Try
                Dim style As Integer = GetClassLong(hWnd, GCL_STYLE)
                If shadow Then style = style Or CS_DROPSHADOW Else style = style And Not CS_DROPSHADOW
                SetClassLong(hWnd, GCL_STYLE, style)
            Catch ex As Exception
                log(ex.Message, True)
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' The program's sounds. A machine without sound only stays silent.
    ''' </summary>
    Public Class PlaySound
        ' Kept so that the sound is not collected while it still plays.
        Private Shared player As Media.SoundPlayer

        Public Shared Sub Complete()
            Play(My.Resources.AudioComplete)
        End Sub

        Public Shared Sub Critical()
            Play(My.Resources.AudioCritical)
        End Sub

        Public Shared Sub Question()
            Play(My.Resources.AudioQuery)
        End Sub

        Private Shared Sub Play(ByVal wave As Stream)
            ' Where there is no sound device, Mono's player never returns and keeps a thread busy.
            If Not IsWindows AndAlso Not Directory.Exists("/dev/snd") Then Return
            Try
                player = New Media.SoundPlayer(wave)
                player.Play()
            Catch ex As Exception
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' The recorder registers itself as the Windows proxy on port 8888. ClearProxySetting turns that
    ''' proxy off if it is still set; a proxy the user chose is left alone. Other systems have no such
    ''' setting to clear.
    ''' </summary>
    Public Class Proxy
        Public Shared Sub ClearProxySetting()
            If Not IsWindows Then Return
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True)
                If key Is Nothing Then Return
                Dim server As String = CStr(key.GetValue("ProxyServer", "")).ToLower
                If server.Contains("127.0.0.1:8888") Or server.Contains("localhost:8888") Then
                    key.SetValue("ProxyEnable", 0, Microsoft.Win32.RegistryValueKind.DWord)
                End If
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Ends the helper tools by the file names in Func. A tool installed as a copy reports that file
    ''' name as its process name; one installed as a symbolic link reports the target's name, so on
    ''' Linux the first word of its command line is compared too.
    ''' </summary>
    Public Class Kill
        Public Shared Sub FFmpeg()
            ByFileName(Func.FFMpegName)
        End Sub
        Public Shared Sub Mencoder()
            ByFileName(Func.MencoderName)
        End Sub
        Public Shared Sub MKVMerge()
            ByFileName(Func.MKVMergeName)
        End Sub
        Public Shared Sub MPlayer()
            ByFileName(Func.MplayerName)
        End Sub
        Public Shared Sub RTMPDump()
            ByFileName(Func.RTMPDump)
        End Sub
        Public Shared Sub RTMPSrv()
            ByFileName(Func.RTMPSrv)
        End Sub
        Public Shared Sub MySelf()
            Process.GetCurrentProcess.Kill()
        End Sub

        Private Shared Sub ByFileName(ByVal fileName As String)
            Dim myId As Integer = Process.GetCurrentProcess.Id
            For Each p As Process In Process.GetProcesses
                Try
                    If p.Id <> myId AndAlso IsNamed(p, fileName) Then p.Kill()
                Catch ex As Exception
                End Try
            Next
        End Sub

        Private Shared Function IsNamed(ByVal p As Process, ByVal fileName As String) As Boolean
            Dim name As String = p.ProcessName
            If String.Equals(name, fileName, StringComparison.OrdinalIgnoreCase) Or String.Equals(name, Path.GetFileNameWithoutExtension(fileName), StringComparison.OrdinalIgnoreCase) Then Return True
            Dim cmdline As String = "/proc/" & p.Id & "/cmdline"
            If IsWindows OrElse Not File.Exists(cmdline) Then Return False
            Dim arg0 As String = File.ReadAllText(cmdline).Split(ChrW(0))(0)
            Return String.Equals(Path.GetFileName(arg0), fileName, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    ''' <summary>
    ''' Base64 safe for file names and reversible; see GarvoVia.Tools.Base64.
    ''' </summary>
    Public Class Base64
        Public Shared Function Encoder(ByVal s As String) As String
            Return GarvoVia.Tools.Base64.Encoder(s)
        End Function

        Public Shared Function Decoder(ByVal s As String) As String
            Return GarvoVia.Tools.Base64.Decoder(s)
        End Function
    End Class

    ''' <summary>
    ''' Keeps the last video search between runs: SaveCacheSearch writes the entries of the tiles in
    ''' PanelSearchResult at exit, and LoadCacheSearch gives them back at start (Nothing when there
    ''' are none). Pictures are not kept; the tiles load them from the thumbnail cache.
    ''' </summary>
    Public Class Cache
        Public Shared Property PanelSearchResult As FlowLayoutPanel = Nothing
        ''' <summary>
        ''' True while PanelSearchResult shows the results of a video search made in this run.
        ''' </summary>
        Public Shared Property Searched As Boolean = False

        Public Shared Function LoadCacheSearch() As GarvoVia.SearchInfo.VideoEntry()
            Try
                If Not File.Exists(Config.fileCacheSearch) Then Return Nothing
                Using fs As New FileStream(Config.fileCacheSearch, FileMode.Open, FileAccess.Read)
                    Dim entries As GarvoVia.SearchInfo.VideoEntry() = Serializer.Deserialize(fs)
                    If entries Is Nothing OrElse entries.Length = 0 Then Return Nothing
                    Return entries
                End Using
            Catch ex As Exception
                log(ex.ToString, True)
                Return Nothing
            End Try
        End Function

        Public Shared Sub SaveCacheSearch()
            If Not Searched Or PanelSearchResult Is Nothing Then Return
            Try
                Dim entries As New List(Of GarvoVia.SearchInfo.VideoEntry)
                For Each c As Control In PanelSearchResult.Controls
                    Dim item As ctl_search_item = TryCast(c, ctl_search_item)
                    If item IsNot Nothing AndAlso item.YouTubeEntry IsNot Nothing Then entries.Add(item.YouTubeEntry)
                Next
                Using fs As New FileStream(Config.fileCacheSearch, FileMode.Create)
                    Serializer.Serialize(fs, entries.ToArray)
                End Using
            Catch ex As Exception
                log(ex.ToString, True)
            End Try
        End Sub

        Private Shared Function Serializer() As Xml.Serialization.XmlSerializer
            Dim noImage As New Xml.Serialization.XmlAttributeOverrides
            noImage.Add(GetType(GarvoVia.SearchInfo.VideoEntry), "Image", New Xml.Serialization.XmlAttributes With {.XmlIgnore = True})
            Return New Xml.Serialization.XmlSerializer(GetType(GarvoVia.SearchInfo.VideoEntry()), noImage)
        End Function
    End Class
#End Region

#Region "Log"
    ''' <summary>
    ''' Writes content to the debug output and, when save is True, with the time to log.txt in
    ''' Config.UserAppDataPath. A failure to write is ignored.
    ''' </summary>
    Public Sub log(ByVal content As String, ByVal save As Boolean)
        Try
            Dim line As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & content
            Debug.WriteLine(line)
            If save Then
                SyncLock log_lock
                    File.AppendAllText(Path.Combine(Config.UserAppDataPath, "log.txt"), line & Environment.NewLine)
                End SyncLock
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Websites, folders and dialogs"
    Public Sub Buy()
        OpenWebsite(App.WebBuy)
    End Sub

    ''' <summary>
    ''' Opens the address in the default browser (xdg-open outside Windows).
    ''' </summary>
    Public Sub OpenWebsite(ByVal url As String)
        Try
            If IsWindows Then
                Process.Start(url)
            Else
                Process.Start("xdg-open", """" & url & """")
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the folder in the file manager, creating it first when it is missing.
    ''' </summary>
    Public Sub OpenFolder(ByVal path As String)
        Try
            path = ToSystemPath(path)
            If Not Directory.Exists(path) Then Directory.CreateDirectory(path)
            If IsWindows Then
                Process.Start("explorer.exe", """" & path & """")
            Else
                Process.Start("xdg-open", """" & path & """")
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the file's folder with the file selected. Other systems have no common way to select,
    ''' so they only open the folder.
    ''' </summary>
    Public Sub OpenFolderAndSelectedFile(ByVal fullName As String)
        Try
            fullName = ToSystemPath(fullName)
            If IsWindows Then
                Process.Start("explorer.exe", "/select,""" & fullName & """")
            Else
                OpenFolder(Path.GetDirectoryName(fullName))
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' The chosen folder, or "" when the dialog is cancelled.
    ''' </summary>
    Public Function ShowFolderBrowserDialog() As String
        Using dlg As New FolderBrowserDialog
            If dlg.ShowDialog() = DialogResult.OK Then Return dlg.SelectedPath
        End Using
        Return ""
    End Function

    Public Sub ShowFileInformation(ByVal fullName As String)
        Using f As New frmFileInformation(fullName)
            f.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' The folder, created if needed, with a separator at the end so that a file name can follow.
    ''' When it cannot be made, the user's documents folder is used instead.
    ''' </summary>
    Public Function CheckFolderPath(ByVal path As String) As String
        Try
            path = ToSystemPath(If(path, "").Trim)
            If Not Directory.Exists(path) Then Directory.CreateDirectory(path)
        Catch ex As Exception
            log(ex.Message, True)
            path = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End Try
        If Not path.EndsWith(IO.Path.DirectorySeparatorChar) Then path &= IO.Path.DirectorySeparatorChar
        Return path
    End Function

    ''' <summary>
    ''' Deletes the files matching pattern ("" for all) directly inside dir. Files in use stay.
    ''' </summary>
    Public Sub DeleteAllFiles(ByVal dir As String, ByVal pattern As String)
        Try
            If Not Directory.Exists(dir) Then Return
            For Each f As String In Directory.GetFiles(dir, If(pattern = "", "*", pattern))
                Try
                    File.Delete(f)
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends this session's usage report (Func.RP) at exit.
    ''' </summary>
    Public Sub ReportToServer()
        Try
            If Func.RP IsNot Nothing Then Func.RP.StartReport(Reg.UserEmail)
        Catch ex As Exception
            log(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' External programs do not read the backslashes the program puts into paths, so outside
    ''' Windows they become slashes.
    ''' </summary>
    Private Function ToSystemPath(ByVal path As String) As String
        If IsWindows Or path Is Nothing Then Return path
        Return path.Replace("\"c, "/"c)
    End Function
#End Region

#Region "Checks"
    Public Function isXP() As Boolean
        With Environment.OSVersion
            Return .Platform = PlatformID.Win32NT And .Version.Major = 5
        End With
    End Function

    Public Function IsValidEmail(ByVal email As String, ByVal maxLength As Integer) As Boolean
        If email Is Nothing OrElse email.Length > maxLength Then Return False
        Return Regex.IsMatch(email, "^[\w\.\-\+]+@[\w\-]+(\.[\w\-]+)+$")
    End Function

    ''' <summary>
    ''' True when the text starts with a letter a-z or A-Z, the letters of the episode index.
    ''' </summary>
    Public Function IsLetter(ByVal s As String) As Boolean
        Return Regex.IsMatch(If(s, ""), "^[a-zA-Z]")
    End Function

    ''' <summary>
    ''' The licence hash that Reg derives codes with; it is Report's.
    ''' </summary>
    Public Function Enc(ByVal s As String, ByVal n As Integer) As String
        Return New Report(App.Name, App.Version).我的新加密方式(s, n)
    End Function

    ''' <summary>
    ''' AudioOnly for no video and some audio, Invalid for neither, otherwise BothVideoAndAudio.
    ''' </summary>
    Public Function CheckMediaFileType(ByVal MI As MediaInfoWrapper.MediaInfo) As Zenvitor.Mplayer.MediaFileType
        If MI Is Nothing OrElse (MI.VideoCount = 0 And MI.AudioCount = 0) Then Return Zenvitor.Mplayer.MediaFileType.Invalid
        If MI.VideoCount = 0 Then Return Zenvitor.Mplayer.MediaFileType.AudioOnly
        Return Zenvitor.Mplayer.MediaFileType.BothVideoAndAudio
    End Function
#End Region

#Region "Text"
    ''' <summary>
    ''' The first match, ignoring case (tool output is matched lower-cased), or "".
    ''' </summary>
    Public Function GetRegExp(ByVal input As String, ByVal pattern As String) As String
        If String.IsNullOrEmpty(input) Then Return ""
        Return Regex.Match(input, pattern, RegexOptions.IgnoreCase).Value
    End Function

    Public Function regGet(ByVal input As String, ByVal pattern As String) As String
        Return GetRegExp(input, pattern)
    End Function

    Public Function regGetAll(ByVal input As String, ByVal pattern As String) As ArrayList
        Return GarvoVia.Tools.regGetAll(input, pattern)
    End Function

    Public Function getUrl(ByVal s As String) As String
        Return GarvoVia.Tools.getUrl(s)
    End Function

    Public Function HtmlDecode(ByVal s As String) As String
        Return If(WebUtility.HtmlDecode(s), "")
    End Function

    Public Function RemoveHtmlTags(ByVal s As String) As String
        Return GarvoVia.Tools.RemoveHtmlTags(s)
    End Function

    Public Function UrlEncode(ByVal s As String) As String
        Return If(WebUtility.UrlEncode(s), "")
    End Function

    ''' <summary>
    ''' Undoes XML2Safe.
    ''' </summary>
    Public Function Safe2XML(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("&lt;", "<").Replace("&gt;", ">").Replace("&quot;", """").Replace("&apos;", "'").Replace("&amp;", "&")
    End Function

    ''' <summary>
    ''' Text made fit to stand inside an XML attribute.
    ''' </summary>
    Public Function XML2Safe(ByVal s As String) As String
        If s Is Nothing Then Return ""
        Return s.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;").Replace("'", "&apos;")
    End Function

    Public Function RemoveInvalidChars(ByVal s As String) As String
        Return GarvoVia.Tools.RemoveInvalidChars(s)
    End Function

    Public Function GetAutoNameFromTime(ByVal withDate As Boolean) As String
        Return GarvoVia.Tools.GetAutoNameFromTime(withDate)
    End Function

    ''' <summary>
    ''' For example 1536 with 1 decimal gives "1.5 KB".
    ''' </summary>
    Public Function FormatSizeFromByte(ByVal bytes As Double, ByVal decimals As Integer) As String
        Dim units As String() = {"B", "KB", "MB", "GB", "TB"}
        Dim i As Integer = 0
        While Math.Abs(bytes) >= 1024 And i < units.Length - 1
            bytes /= 1024
            i += 1
        End While
        Return Math.Round(bytes, decimals).ToString("F" & decimals) & " " & units(i)
    End Function

    ''' <summary>
    ''' Seconds (a number or numeric text) as HH:MM:SS; anything else counts as 0.
    ''' </summary>
    Public Function FormatTimeFromSecondsToHHMMSS(ByVal seconds As Object) As String
        Dim total As Long = 0
        If IsNumeric(seconds) Then total = CLng(Math.Max(Math.Floor(CDbl(seconds)), 0))
        Return String.Format("{0:00}:{1:00}:{2:00}", total \ 3600, (total Mod 3600) \ 60, total Mod 60)
    End Function

    ''' <summary>
    ''' "01:02:03.5" (or "62.5", as tools print it) as seconds, "3723.5"; "" when it is no time.
    ''' </summary>
    Public Function FormatTimeFromHHMMSSToSeconds(ByVal time As String) As String
        Dim seconds As Double = 0
        For Each part As String In If(time, "").Trim.Split(":"c)
            Dim value As Double
            If Not Double.TryParse(part, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, value) Then Return ""
            seconds = seconds * 60 + value
        Next
        Return seconds.ToString
    End Function

    ''' <summary>
    ''' Breaks lines longer than width, at the last space before it where there is one.
    ''' </summary>
    Public Function LongTextAutoNewLine(ByVal s As String, ByVal width As Integer) As String
        Dim sb As New StringBuilder
        For Each line As String In If(s, "").Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
            While line.Length > width
                Dim cut As Integer = line.LastIndexOf(" "c, width)
                If cut <= 0 Then cut = width
                sb.Append(line.Substring(0, cut).TrimEnd & vbCrLf)
                line = line.Substring(cut).TrimStart
            End While
            sb.Append(line & vbCrLf)
        Next
        Return sb.ToString.TrimEnd
    End Function
#End Region

#Region "Images"
    ''' <summary>
    ''' The picture in the file, or Nothing. The file is not kept open.
    ''' </summary>
    Public Function GetImageFromFile(ByVal path As String) As Image
        Try
            If Not File.Exists(path) Then Return Nothing
            Using ms As New MemoryStream(File.ReadAllBytes(path)), img As Image = Image.FromStream(ms)
                Return New Bitmap(img)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function GetImageFromUrl(ByVal url As String) As Image
        Return GarvoVia.Tools.GetImage(url)
    End Function

    ''' <summary>
    ''' Saves the picture as PNG; no picture, or a failure, writes nothing.
    ''' </summary>
    Public Sub SaveImageToFile(ByVal img As Image, ByVal path As String)
        Try
            If img IsNot Nothing Then img.Save(path, Imaging.ImageFormat.Png)
        Catch ex As Exception
            log(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' A grey copy of the picture (the look of a button the mouse is not over).
    ''' </summary>
    Public Function GetGrayImage(ByVal img As Image) As Image
        If img Is Nothing Then Return Nothing
        Dim gray As New Bitmap(img.Width, img.Height)
        Dim matrix As New Imaging.ColorMatrix(New Single()() {
            New Single() {0.3F, 0.3F, 0.3F, 0, 0},
            New Single() {0.59F, 0.59F, 0.59F, 0, 0},
            New Single() {0.11F, 0.11F, 0.11F, 0, 0},
            New Single() {0, 0, 0, 1, 0},
            New Single() {0, 0, 0, 0, 1}})
        Using g As Graphics = Graphics.FromImage(gray), attr As New Imaging.ImageAttributes
            attr.SetColorMatrix(matrix)
            g.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, attr)
        End Using
        Return gray
    End Function

    ''' <summary>
    ''' Every installed TrueType/OpenType family once, as "Name#FontFile", sorted by name.
    ''' </summary>
    Public Function GetFonts() As ArrayList
        Dim fonts As New ArrayList
        Dim names As New List(Of String)
        Dim dirs As New List(Of String) From {Environment.GetFolderPath(Environment.SpecialFolder.Fonts)}
        If Not IsWindows Then
            Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
            dirs.AddRange({"/usr/share/fonts", "/usr/local/share/fonts", Path.Combine(home, ".local/share/fonts")})
        End If
        For Each d As String In dirs.Distinct
            If d = "" OrElse Not Directory.Exists(d) Then Continue For
            For Each f As String In Directory.GetFiles(d, "*.*", SearchOption.AllDirectories)
                Dim ext As String = Path.GetExtension(f).ToLower
                If ext <> ".ttf" And ext <> ".otf" And ext <> ".ttc" Then Continue For
                Try
                    Using pfc As New Drawing.Text.PrivateFontCollection
                        pfc.AddFontFile(f)
                        For Each family As FontFamily In pfc.Families
                            If Not names.Contains(family.Name) Then
                                names.Add(family.Name)
                                fonts.Add(family.Name & "#" & f)
                            End If
                        Next
                    End Using
                Catch ex As Exception
                End Try
            Next
        Next
        fonts.Sort()
        Return fonts
    End Function
#End Region

#Region "Resources and streams"
    ''' <summary>
    ''' The embedded file of that name ("EpisodeDownloader." & name), or Nothing.
    ''' </summary>
    Public Function GetResource(ByVal name As String) As Stream
        Return Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("EpisodeDownloader." & name)
    End Function

    Public Function GetStringFromStream(ByVal s As Stream) As String
        If s Is Nothing Then Return ""
        Using sr As New StreamReader(s, Encoding.UTF8, True)
            Return sr.ReadToEnd
        End Using
    End Function

    Public Function GetStreamFromString(ByVal s As String) As Stream
        Return GarvoVia.Tools.GetStreamFromString(s)
    End Function

    Public Function GetURLFromFilePath(ByVal path As String) As String
        Return New Uri(IO.Path.GetFullPath(ToSystemPath(path))).AbsoluteUri
    End Function
#End Region

End Module
