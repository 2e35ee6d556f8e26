Imports System.Reflection
Imports System.Windows.Forms
Imports EpisodeDownloader

''' <summary>
''' The media the Convert tab works on, made once with ffmpeg's test sources: two short clips, a
''' subtitle, a 70-second Matroska clip (past the trial's 60 seconds; its video stream tells no bit
''' rate), one with two audio tracks, one with sound alone, and a file that is no media.
''' </summary>
Public Class ConvertMedia
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(UserFolder.Home, "convert-media")

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Make("a.mp4", "-f lavfi -i testsrc=duration=5:size=320x240:rate=25 -f lavfi -i sine=duration=5 -shortest")
        Make("b.avi", "-f lavfi -i testsrc2=duration=4:size=352x288:rate=25 -f lavfi -i sine=frequency=440:duration=4 -shortest")
        Make("long.mkv", "-f lavfi -i testsrc=duration=70:size=160x120:rate=10 -f lavfi -i sine=duration=70 -shortest -c:v libx264 -c:a libvorbis")
        Make("two.mkv", "-f lavfi -i testsrc=duration=3:size=160x120:rate=10 -f lavfi -i sine=duration=3 -f lavfi -i anullsrc=r=44100:cl=mono -t 3 -map 0 -map 1 -map 2 -c:v libx264 -c:a mp3")
        Make("tone.mp3", "-f lavfi -i sine=duration=3")
        File.WriteAllText(Path.Combine(Folder, "a.srt"), "1" & vbLf & "00:00:00,500 --> 00:00:03,000" & vbLf & "Hello" & vbLf)
        File.WriteAllText(Path.Combine(Folder, "notmedia.mp4"), "no media")
    End Sub

    Public Function Item(ByVal name As String) As String
        Return Path.Combine(Folder, name)
    End Function

    Private Sub Make(ByVal name As String, ByVal args As String)
        UI.Ffmpeg(args & " """ & Item(name) & """")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' The Convert tab and the editor of the started main window, each job run as the user runs it,
''' then the command lines Converter builds and the tools' output it reads.
''' </summary>
Public Class ConvertTests
    Implements IClassFixture(Of ConvertMedia)

    Private ReadOnly media As ConvertMedia
    Private ReadOnly main As frmMain = MainWindow.Started()
    Private ReadOnly output As String = Path.Combine(UserFolder.Home, "converted")

    Public Sub New(ByVal media As ConvertMedia)
        Me.media = media
        main.ChangeTab(CurrentTab.Converter)
        Items.Controls.Clear()
        If Directory.Exists(output) Then Directory.Delete(output, True)
        main.PanelConvert1.ConvertOutPath = output
        Config.ConvertPath = output
        Config.ConvertFinishedPrompt = True
        Config.ConvertStopConfirm = True
        Find(Of ctl_profile)("Ctl_profile1").InitSelectedProfileAndPreset("AVI", "DivX - Same as source")
    End Sub

    Private Function Find(Of T As Control)(ByVal name As String) As T
        Return DirectCast(main.PanelConvert1.Controls.Find(name, True)(0), T)
    End Function

    Private ReadOnly Property Items As Panel
        Get
            Return Find(Of Panel)("PanelConvertItems")
        End Get
    End Property

    Private Function Rows() As ctl_convert_item()
        Return Items.Controls.OfType(Of ctl_convert_item).ToArray
    End Function

    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Private Shared Function Preset(ByVal format As String, ByVal name As String) As Converter.Profile.Preset
        Return Profile(format).Preset.First(Function(p) p.PresetName = name)
    End Function

    Private Shared Function Profile(ByVal format As String) As Converter.Profile.ProfileInfo
        Return Func.ProfileConvert.First(Function(p) p.Format = format)
    End Function

    ''' <summary>Starts the list (answering the trial reminder) and waits till the run has ended.</summary>
    Private Function Convert(Optional ByVal whileRunning As Action = Nothing) As Boolean
        Dim reminder As Boolean = False, finished As Boolean = False
        MainWindow.Answer(Of frmTrialReminder)(Sub(f)
                                                   reminder = True
                                                   MainWindow.Click(f.btnEvaluate)
                                               End Sub)
        Dim summary As Timer = MainWindow.Answer(Of frmConvert_Finished)(Sub(f)
                                                                             finished = True
                                                                             MainWindow.Click(f.btnOpenFolder)
                                                                         End Sub)
        Dim button As ctl_button = Find(Of ctl_button)("btnConvert")
        MainWindow.Click(button)
        Assert.True(reminder)
        If whileRunning IsNot Nothing Then whileRunning()
        Assert.True(UI.Pump(120000, Function() button.Title <> Lang.btnStop AndAlso Not Application.OpenForms.OfType(Of frmConvert_Finished).Any))
        summary.Stop()
        Return finished
    End Function

    ''' <summary>Converts with "Merge to one file" ticked, and unticks it again.</summary>
    Private Function ConvertMerged(Optional ByVal whileRunning As Action = Nothing) As Boolean
        Dim merge As ctl_checkbox = Find(Of ctl_checkbox)("cbMergeToOneFile")
        MainWindow.Click(merge)
        Try
            Return Convert(whileRunning)
        Finally
            MainWindow.Click(merge)
        End Try
    End Function

    <Fact>
    Public Sub AddedFiles_ShowTheirInfoAndPicture_AndAFileThatIsNoMediaIsRefused()
        main.PanelConvert1.AddToConvert({media.Item("a.mp4"), media.Item("b.avi")})
        Assert.Equal(2, Rows.Length)
        Assert.Equal(2, main.NavConvert.Count)
        Dim a As ctl_convert_item = Rows.Single(Function(r) r.SafeName = "a")
        Assert.StartsWith("00:00:05, 320x240, ", a.lblInfo.Text)
        Assert.NotNull(a.PreviewImage)
        Assert.Same(a.PreviewImage, a.Pic.Image)

        Dim message As String = ""
        MainWindow.Answer(Of frmMsgbox)(Sub(f)
                                            message = f.lblContent.Text
                                            MainWindow.Click(f.btnOK)
                                        End Sub)
        main.PanelConvert1.AddToConvert(media.Item("notmedia.mp4"))
        UI.Pump(3000, Function() Not Application.OpenForms.OfType(Of frmLoading).Any(Function(f) f.Visible))
        Assert.Contains("notmedia.mp4", message)
        Assert.Equal(2, Rows.Length)
        ' The loading window goes away again, also after a refused file.
        Assert.DoesNotContain(Application.OpenForms.OfType(Of frmLoading), Function(f) f.Visible)
    End Sub

    <Fact>
    Public Sub Profiles_APresetIsChosenFromTheStart_AndAnAddedOneIsKeptInCprofileTillDeleted()
        ' On the first start (nothing saved) a new panel takes the first format's Default preset.
        Config.ConvertProfileFormat = ""
        Config.ConvertPresetName = ""
        Dim profiles As Converter.Profile.ProfileInfo() = Func.ProfileConvert
        Using fresh As New PanelConvert
            fresh.Init()
            Dim combo As ctl_profile_combobox = DirectCast(fresh.Controls.Find("Ctl_profile_combobox1", True)(0), ctl_profile_combobox)
            Assert.Equal("AVI", combo.Profile.Format)
            Assert.True(combo.Preset.isDefault)
            Assert.Equal(combo.Preset.PresetName, Config.ConvertPresetName)
        End Using
        Func.ProfileConvert = profiles

        Dim picker As ctl_profile = Find(Of ctl_profile)("Ctl_profile1")
        picker.InitSelectedProfileAndPreset("MP4", "H.264 - Same as source")
        MainWindow.Answer(Of frmPresetEdit)(Sub(f)
                                                f.txtTitle.Text = "Mine"
                                                MainWindow.Click(f.btnOK)
                                            End Sub)
        Raise(picker.llAddPreset, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
        Dim cprofile As String = Path.Combine(Config.UserAppDataPath, "cprofile.xml")
        Assert.Contains("Name=""Mine""", File.ReadAllText(cprofile))
        Dim read As Converter.Profile.ProfileInfo = New Converter.Profile().ReadProfile().First(Function(p) p.Format = "MP4")
        Assert.Contains(read.Preset, Function(p) p.PresetName = "Mine" AndAlso p.isCustom)

        Dim row As ctl_profile_right = picker.PanelRight.Controls.OfType(Of ctl_profile_right).Single(Function(r) r.Preset.PresetName = "Mine")
        MainWindow.Click(row.btnDelete)
        Assert.DoesNotContain("Mine", File.ReadAllText(cprofile))
        Assert.DoesNotContain(Profile("MP4").Preset, Function(p) p.PresetName = "Mine")
    End Sub

    <Fact>
    Public Sub Convert_WritesEachRowToTheProfileIntoTheFolder_WithProgressAndTheFinishedDialog()
        main.PanelConvert1.AddToConvert({media.Item("a.mp4"), media.Item("b.avi")})
        Dim opened As String = MainWindow.OpenedPages()
        Assert.True(Convert())
        For Each row As ctl_convert_item In Rows()
            Assert.Equal(ConvertStatus.Complete, row.ConvertStatus)
            Assert.Equal(100, row.ProcessValue)
            Assert.Equal(Path.Combine(output, row.SafeName & ".avi"), row.OutputFullName)
            Dim made As New MediaInfoWrapper.MediaInfo(row.OutputFullName)
            Assert.Equal(1, made.VideoCount)
            Assert.Equal(1, made.AudioCount)
        Next
        ' The finished dialog's Open Folder button opened the output folder.
        Assert.Contains(output, MainWindow.OpenedPages(output))
    End Sub

    <Fact>
    Public Sub MergeIntoOneFile_JoinsTheConvertedRows()
        main.PanelConvert1.AddToConvert({media.Item("a.mp4"), media.Item("b.avi")})
        ConvertMerged()
        Dim merged As String = Directory.GetFiles(output, "merge*.avi").Single
        Assert.InRange(CInt(New MediaInfoWrapper.MediaInfo(merged).General(0).PlayTime), 8500, 9500)
        Assert.False(Find(Of ctl_progressbar)("progressTotal").Visible)
        ' The chosen preset keeps its own settings for later runs.
        Assert.Equal({"Auto", "0"}, {Preset("AVI", "DivX - Same as source").VideoBitRate, Preset("AVI", "DivX - Same as source").VideoWidth})
    End Sub

    <Fact>
    Public Sub Stop_EndsTheRunningToolAfterTheQuestion()
        ' The added-last a.mp4 is converted first; merge is ticked, and a stopped run merges nothing.
        main.PanelConvert1.AddToConvert({media.Item("long.mkv"), media.Item("a.mp4")})
        Dim row As ctl_convert_item = Rows.First
        Find(Of ctl_profile)("Ctl_profile1").InitSelectedProfileAndPreset("MP4", "H.264 - HD 720p")
        Dim finished As Boolean = ConvertMerged(Sub()
                                                    Assert.True(UI.Pump(60000, Function() row.ConvertStatus = ConvertStatus.Converting AndAlso row.ProcessValue > 0))
                                                    MainWindow.Answer(Of frmMsgbox)(Sub(f) MainWindow.Click(f.btnYes))
                                                    MainWindow.Click(Find(Of ctl_button)("btnConvert"))
                                                End Sub)
        Assert.False(finished)
        Assert.NotEqual(ConvertStatus.Complete, row.ConvertStatus)
        Assert.Equal(ConvertStatus.Complete, Rows.Last.ConvertStatus)
        UI.Pump(8000, Function() Directory.GetFiles(output, "merge*").Any)
        Assert.Empty(Directory.GetFiles(output, "merge*"))
    End Sub

    <Fact>
    Public Sub Editor_TrimCropEffectsAndSubtitle_AreKeptAndTheOutputFollowsThem()
        main.PanelConvert1.AddToConvert(media.Item("a.mp4"))
        Dim row As ctl_convert_item = Rows.Single
        row.Subtitle.Enabled = True
        row.Subtitle.SubtitleFile = media.Item("a.srt")
        MainWindow.Answer(Of frmEditVideo)(Sub(f)
                                               UI.Pump(5000, Function() f.Opacity > 0)
                                               MainWindow.Click(f.cbTrim)
                                               Dim day As Date = f.dtpTrimStartTime.Value.Date
                                               f.dtpTrimStartTime.Value = day.AddSeconds(1)
                                               f.dtpTrimEndTime.Value = day.AddSeconds(3)
                                               MainWindow.Click(f.cbCrop)
                                               Raise(f.player.picLeft, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                               Raise(f.player.picLeft, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 0, 0))
                                               Raise(f.player.picLeft, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                               MainWindow.Click(f.cbEffect)
                                               f.nudcontrast.Value = 40
                                               f.nudsaturation.Value = -50
                                               f.nudSubtitleDelay.Value = 1
                                               MainWindow.Click(f.btnOK)
                                           End Sub)
        MainWindow.Click(Find(Of ctl_convert_button)("btnVideoEdit"))
        UI.Pump(5000, Function() Not Application.OpenForms.OfType(Of frmEditVideo).Any)
        Assert.True(row.Trim.Enabled And row.Crop.Enabled And row.Effect.Enabled)
        Assert.Equal({1, 3}, {row.Trim.StartTime, row.Trim.EndTime})
        Assert.InRange(row.Crop.Left, 2, 318)
        Assert.Equal({40, -50}, {row.Effect.Contrast, row.Effect.Saturation})

        ' Opened again, the editor shows the range kept, not the whole length.
        Dim shown As Integer() = Nothing
        MainWindow.Answer(Of frmEditVideo)(Sub(f)
                                               UI.Pump(5000, Function() f.Opacity > 0)
                                               shown = {f.dtpTrimStartTime.Value.Second, f.dtpTrimEndTime.Value.Second}
                                               MainWindow.Click(f.btnCancel)
                                           End Sub)
        MainWindow.Click(Find(Of ctl_convert_button)("btnVideoEdit"))
        UI.Pump(5000, Function() Not Application.OpenForms.OfType(Of frmEditVideo).Any)
        Assert.Equal({1, 3}, shown)

        Convert()
        Assert.Equal(ConvertStatus.Complete, row.ConvertStatus)
        Assert.InRange(CInt(New MediaInfoWrapper.MediaInfo(row.OutputFullName).General(0).PlayTime), 1800, 2300)
        Dim log As String = row.Log.ToString
        Assert.Contains(String.Format("crop={0}:{1}:{2}:{3}", row.Crop.Width, row.Crop.Height, row.Crop.Left, row.Crop.Top), log)
        Assert.Contains("eq2=1.0:1.4:0:0.5", log)
        Assert.Contains("-ss 1 -endpos 2", log)
        Assert.Contains("-subdelay 1 ", log)
    End Sub

    <Fact>
    Public Sub Preview_PlaysInTheMainPlayerAndTheFullPlayer_AndShowsTheFileInformation()
        main.PanelConvert1.AddToConvert({media.Item("a.mp4"), media.Item("b.avi")})
        Dim row As ctl_convert_item = Rows.First
        Dim press = Sub(c As Control) Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        press(row)
        Assert.Equal("a.mp4", main.MediaPlayer.lblTitle.Text)
        MainWindow.Click(main.MediaPlayer.btnPlay)
        Assert.Equal(PlayerStatus.Playing, main.MediaPlayer.Status)
        Assert.False(main.MediaPlayer.MediaPlayer.Mplayer.HasExited)
        ' Muted while paused, the player is muted when it goes on; the second press unmutes it.
        MainWindow.Click(main.MediaPlayer.btnPlay)
        Assert.Equal(PlayerStatus.Paused, main.MediaPlayer.Status)
        press(main.MediaPlayer.btnVolume)
        MainWindow.Click(main.MediaPlayer.btnPlay)
        Assert.True(main.MediaPlayer.MediaPlayer.Mplayer.isMute)
        press(main.MediaPlayer.btnVolume)
        Assert.False(main.MediaPlayer.MediaPlayer.Mplayer.isMute)
        ' Another row selected during playback leaves the playing file in the player.
        press(Rows.Last)
        Assert.EndsWith("a.mp4", main.MediaPlayer.MI.General(0).CompleteName)
        press(row)

        MainWindow.Click(main.MediaPlayer.btnFull)
        Dim full As frmFullPlayer = Application.OpenForms.OfType(Of frmFullPlayer).Single
        Assert.Equal(PlayerStatus.Stopped, main.MediaPlayer.Status)
        Dim key = Sub(k As Keys) full.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(full, {New Message, k})
        Dim normal As System.Drawing.Size = full.Size
        key(Keys.D3)
        Assert.True(full.Width > normal.Width)
        Dim fullMode As FieldInfo = GetType(frmFullPlayer).GetField("full_mode", BindingFlags.NonPublic Or BindingFlags.Instance)
        key(Keys.Enter)
        Assert.True(CBool(fullMode.GetValue(full)))
        key(Keys.Escape)
        Assert.False(CBool(fullMode.GetValue(full)))
        key(Keys.Escape)
        Assert.True(UI.Pump(5000, Function() Not Application.OpenForms.OfType(Of frmFullPlayer).Any))

        Dim info As String = ""
        MainWindow.Answer(Of frmFileInformation)(Sub(f)
                                                     info = f.RichTextBox1.Text
                                                     MainWindow.Click(f.btnClose)
                                                 End Sub)
        Raise(main.PanelConvert1.ContextMenuStrip_Convert, "OnOpening", New System.ComponentModel.CancelEventArgs)
        main.PanelConvert1.FileInformationToolStripMenuItem.PerformClick()
        Assert.Contains("320 pixels", info)
    End Sub

    ''' <summary>The status label Converter writes to, on this thread.</summary>
    Private Shared Function Shown() As Label
        Dim l As New Label
        If l.Handle = IntPtr.Zero Then Return Nothing
        Return l
    End Function

    ''' <summary>The arguments Converter builds for an item, without running the tool.</summary>
    Private Function Args(ByVal file As String, ByVal format As String, ByVal presetName As String, Optional ByVal edit As Action(Of ctl_convert_item) = Nothing) As String
        Dim row As New ctl_convert_item(media.Item(file))
        If edit IsNot Nothing Then edit(row)
        Dim vc As New Converter.Convert(row, Profile(format), Preset(format, presetName), Shown(), False)
        Return CStr(GetType(Converter.Convert).GetMethod("GetArgs", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(vc, Nothing))
    End Function

    <Fact>
    Public Sub CommandLines()
        Dim avi As String = Args("a.mp4", "AVI", "DivX - Same as source")
        Assert.Contains("-of avi", avi)
        Assert.Contains("vcodec=mpeg4", avi)
        Assert.Contains(":vbitrate=38 ", avi)
        Assert.Contains("-oac mp3lame -lameopts cbr:br=128", avi)
        ' Here the bit rate is only on the general "Overall bit rate :" line, after an "Overall bit
        ' rate mode" line. The trial converts 60 seconds at most, from the start or the trim's start.
        Dim mkv As String = Args("long.mkv", "AVI", "DivX - Same as source")
        Assert.Matches(":vbitrate=3\d ", mkv)
        Assert.Contains("-ss 0 -endpos 60", mkv)
        Assert.Contains("-ss 5 -endpos 60", Args("long.mkv", "AVI", "DivX - Same as source", Sub(r)
                                                                                             r.Trim.Enabled = True
                                                                                             r.Trim.StartTime = 5
                                                                                             r.Trim.EndTime = 70
                                                                                         End Sub))
        Dim mp3 As String = Args("long.mkv", "Audio", "MP3")
        Assert.Matches("^-ss 0 -t 60 -i "".*long\.mkv"" -acodec libmp3lame +-ac 2 -ab 192k -ar 44100 +-vn -y "".*long\.mp3""$", mp3)
        ' A file with sound alone goes to ffmpeg under a video profile too.
        Assert.Matches("^-i "".*tone\.mp3"" .*-vn -y "".*tone\.avi""$", Args("tone.mp3", "AVI", "DivX - Same as source"))
        Assert.Contains("-nosound", Args("a.mp4", "MP4", "H.264 - Same as source", Sub(r) r.Audio.Enable = False))
        Assert.Contains("-aid 1 ", Args("two.mkv", "AVI", "XVID - 640x480", Sub(r)
                                                                             r.Audio.UseAudioID = True
                                                                             r.Audio.AudioID = 1
                                                                         End Sub))
        Dim sub1 As String = Args("a.mp4", "FLV", "FLV - 320x240", Sub(r)
                                                                   r.Subtitle.Enabled = True
                                                                   r.Subtitle.SubtitleFile = "s.srt"
                                                                   r.Subtitle.Delay = 2
                                                                   r.Subtitle.Encoding = "1252"
                                                                   r.Subtitle.FontPath = "/f.ttf"
                                                               End Sub)
        Assert.Contains("-subdelay 2 -subfont-text-scale 3 -subcp cp1252 -nofontconfig -font ""/f.ttf"" -sub ""s.srt""", sub1)
        Assert.DoesNotContain("-font", Args("a.mp4", "FLV", "FLV - 320x240", Sub(r)
                                                                                r.Subtitle.Enabled = True
                                                                                r.Subtitle.SubtitleFile = "s.srt"
                                                                            End Sub))
    End Sub

    ''' <summary>Hands one line of tool output to the converter's reader, as the process would.</summary>
    Private Shared Sub Feed(ByVal vc As Converter.Convert, ByVal reader As String, ByVal line As String)
        Dim e As Object = GetType(DataReceivedEventArgs).GetConstructors(BindingFlags.NonPublic Or BindingFlags.Instance)(0).Invoke({line})
        GetType(Converter.Convert).GetMethod(reader, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(vc, {Nothing, e})
    End Sub

    <Theory>
    <InlineData("AVI", "DivX - Same as source", "OutputDataHandler", "Pos:   2.5s     62f (50%)  25.00fps Trem:   0min   0mb  A-V:0.000 [38:128]", 50, ConvertStatus.Converting)>
    <InlineData("AVI", "DivX - Same as source", "OutputDataHandler", "Video stream:   38.105 kbit/s  (4763 b/s)  size: 23816 bytes  5.000 secs  125 frames", 100, ConvertStatus.Complete)>
    <InlineData("MKV", "H.264 - Same as source", "OutputDataHandler", "Video stream:   38.105 kbit/s  (4763 b/s)  size: 23816 bytes  5.000 secs  125 frames", 100, ConvertStatus.Converting)>
    <InlineData("AVI", "DivX - Same as source", "OutputDataHandler", "Too many audio packets in the buffer: (4097 in 849988 bytes).", 0, ConvertStatus.Error)>
    <InlineData("Audio", "MP3", "OutputDataHandler", "size=      40kB time=00:00:02.00 bitrate= 163.8kbits/s speed=  40x", 40, ConvertStatus.Converting)>
    <InlineData("Audio", "MP3", "OutputDataHandler", "video:0kB audio:118kB subtitle:0kB other streams:0kB global headers:0kB muxing overhead: 0.2%", 100, ConvertStatus.Complete)>
    <InlineData("AVI", "DivX - Same as source", "MKVMergeOutputDataHandler", "Progress: 41%", 41, ConvertStatus.Converting)>
    Public Sub ProgressParsing(ByVal format As String, ByVal presetName As String, ByVal reader As String, ByVal line As String, ByVal percent As Integer, ByVal status As ConvertStatus)
        Dim row As New ctl_convert_item(media.Item("a.mp4"))
        Dim vc As New Converter.Convert(row, Profile(format), Preset(format, presetName), Shown(), False)
        GetType(Converter.Convert).GetMethod("GetArgs", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(vc, Nothing)
        row.ConvertStatus = ConvertStatus.Converting
        Feed(vc, reader, line)
        Assert.Equal(percent, row.ProcessValue)
        Assert.Equal(status, row.ConvertStatus)
        If status = ConvertStatus.Error Then Assert.True(row.AudioIsVorbis)
    End Sub
End Class
