Imports System.IO
Imports System.Text

Namespace Zenvitor

    ''' <summary>
    ''' Plays one file with the bundled mplayer (Func.MplayerName) in slave mode, drawing into the
    ''' host control's window. CreatMplayerArguments prepares the next file and its settings, Play
    ''' starts a new player process, and the other members send slave commands to it on stdin. The
    ''' events are raised on the host's thread.
    ''' </summary>
    Public Class Mplayer

        Public Enum MediaFileType
            Invalid
            AudioOnly
            BothVideoAndAudio
        End Enum

        Public Enum MediaStatus
            Playing
            Paused
            Stopped
        End Enum

        Public Event StartPlaying()
        Public Event TakeScreenshot(ByVal fname As String)
        Public Event SeekToSeconds(ByVal sender As Mplayer, ByVal secs As Integer)
        Public Event Exited()

        Public Property PlayStatus As MediaStatus = MediaStatus.Stopped
        ''' <summary>
        ''' AudioOnly files are played without a picture; the host shows its own.
        ''' </summary>
        Public Property MediaType As MediaFileType = MediaFileType.BothVideoAndAudio
        Public ReadOnly Property LogOutputData As New StringBuilder

        Private _host As Control
        Private _process As Process = Nothing
        Private _arguments As String = ""
        Private _mute As Boolean = False

        Public Sub New(ByVal host As Control)
            _host = host
        End Sub

        ''' <summary>
        ''' True when no player runs: it has exited, or none was started.
        ''' </summary>
        Public ReadOnly Property HasExited As Boolean
            Get
                Return _process Is Nothing OrElse _process.HasExited
            End Get
        End Property

        Public ReadOnly Property isMute As Boolean
            Get
                Return _mute
            End Get
        End Property

        ''' <summary>
        ''' Builds the options for the next Play from the editor's settings. The options mean what
        ''' Converter passes to mencoder, so the preview shows what the output will get. The crop is
        ''' only applied to the picture when PreviewCrop is True; otherwise the host draws it.
        ''' volume is 0 to 100.
        ''' </summary>
        Public Sub CreatMplayerArguments(ByVal MI As MediaInfoWrapper.MediaInfo, ByVal effect As EffectInfo, ByVal subtitle As SubtitleInfo, ByVal audio As AudioInfo, ByVal crop As CropInfo, ByVal PreviewCrop As Boolean, Optional ByVal volume As Integer = 100)
            Dim args As New StringBuilder
            Dim filters As String = "eq2,screenshot"
            If PreviewCrop AndAlso crop IsNot Nothing AndAlso crop.Enabled Then
                filters = String.Format("crop={0}:{1}:{2}:{3},{4}", crop.Width, crop.Height, crop.Left, crop.Top, filters)
            End If
            args.Append(" -vf " & filters)

            If effect IsNot Nothing AndAlso effect.Enabled Then
                args.AppendFormat(" -brightness {0} -contrast {1} -saturation {2} -delay {3}", effect.Brightness, effect.Contrast, effect.Saturation, Num(effect.AudioDelay))
            End If

            If subtitle IsNot Nothing AndAlso subtitle.Enabled Then
                With subtitle
                    ' The same options as Converter passes, so the preview shows what the output gets.
                    args.AppendFormat(" -subpos {0} -subdelay {1} -subfont-text-scale {2}", .Pos, Num(.Delay), .Size)
                    If .Encoding <> "" Then args.Append(" -subcp cp" & .Encoding)
                    If .FontPath <> "" Then args.AppendFormat(" -nofontconfig -font ""{0}""", .FontPath)
                    If .UseSubtitleID Then
                        args.Append(" -sid " & .SubtitleID)
                    ElseIf .SubtitleFile <> "" Then
                        args.AppendFormat(" -sub ""{0}""", .SubtitleFile)
                    End If
                End With
            End If

            If audio IsNot Nothing Then
                With audio
                    If Not .Enable Then
                        args.Append(" -nosound")
                    ElseIf .UseAudioID Then
                        If .Count > 1 Then args.Append(" -aid " & .AudioID)
                    ElseIf .AudioFile <> "" Then
                        args.AppendFormat(" -audiofile ""{0}""", .AudioFile)
                    End If
                End With
            End If

            args.AppendFormat(" -softvol -softvol-max 100 -volume {0} ""{1}""", volume, MI.General(0).CompleteName)
            _arguments = args.ToString
        End Sub

        ''' <summary>
        ''' Starts a new player with the last CreatMplayerArguments, after stopping a running one.
        ''' The new player is not muted.
        ''' </summary>
        Public Sub Play()
            If Not HasExited Then [Stop]()

            Dim output As String
            If MediaType = MediaFileType.AudioOnly Then
                output = "-novideo"
            Else
                ' The picture is scaled to fill the host window, which the host sizes.
                output = String.Format("-wid {0} -vo xv,x11 -zoom -nokeepaspect", _host.Handle.ToInt64)
            End If

            Dim p As New Process
            With p.StartInfo
                .FileName = Application.StartupPath & "\" & Func.MplayerName
                .Arguments = "-slave -quiet -osdlevel 0 " & output & _arguments
                .UseShellExecute = False
                .CreateNoWindow = True
                .RedirectStandardInput = True
                .RedirectStandardOutput = True
                .RedirectStandardError = True
                ' Screenshots are written here.
                .WorkingDirectory = Path.GetTempPath
            End With
            p.EnableRaisingEvents = True
            AddHandler p.OutputDataReceived, AddressOf Process_OutputDataReceived
            AddHandler p.ErrorDataReceived, AddressOf Process_OutputDataReceived
            AddHandler p.Exited, AddressOf Process_Exited

            LogOutputData.AppendLine("mplayer " & p.StartInfo.Arguments)
            _process = p
            _mute = False
            p.Start()
            p.BeginOutputReadLine()
            p.BeginErrorReadLine()

            PlayStatus = MediaStatus.Playing
            RaiseEvent StartPlaying()
        End Sub

        ''' <summary>
        ''' Pauses, or resumes when paused.
        ''' </summary>
        Public Sub Pause()
            If HasExited Then Return
            SendCommand("pause", False)
            If PlayStatus = MediaStatus.Paused Then
                PlayStatus = MediaStatus.Playing
            Else
                PlayStatus = MediaStatus.Paused
            End If
        End Sub

        ''' <summary>
        ''' Ends the player and raises Exited at once.
        ''' </summary>
        Public Sub [Stop]()
            PlayStatus = MediaStatus.Stopped
            If HasExited Then Return
            ' The player is let go first, so its own exit notice, which comes later on another
            ' thread, is ignored.
            Dim p As Process = _process
            _process = Nothing
            Send(p, "quit")
            If Not p.WaitForExit(2000) Then
                Try
                    p.Kill()
                Catch ex As Exception
                End Try
            End If
            RaiseEvent Exited()
        End Sub

        ''' <summary>
        ''' Jumps to a position in whole seconds. A seek also resumes a paused player. Ignored while
        ''' stopped.
        ''' </summary>
        Public Sub SetSeek(ByVal seconds As Integer)
            If HasExited Then Return
            If seconds < 0 Then seconds = 0
            SendCommand("seek " & seconds & " 2", False)
            If PlayStatus = MediaStatus.Paused Then PlayStatus = MediaStatus.Playing
            RaiseEvent SeekToSeconds(Me, seconds)
        End Sub

        ''' <summary>
        ''' 0 to 100. Setting the volume also ends a mute.
        ''' </summary>
        Public Sub SetVolume(ByVal volume As Integer)
            SendCommand("volume " & volume & " 1")
            _mute = False
        End Sub

        ''' <summary>
        ''' Mutes, or unmutes when muted.
        ''' </summary>
        Public Sub SetMute()
            _mute = Not _mute
            SendCommand("mute " & If(_mute, 1, 0))
        End Sub

        Public Sub OpenSubtitle()
            SendCommand("sub_visibility 1")
        End Sub

        Public Sub CloseSubtitle()
            SendCommand("sub_visibility 0")
        End Sub

        ''' <summary>
        ''' Shows subtitle track id (0 is the first); -1 shows none.
        ''' </summary>
        Public Sub SetSubtitleID(ByVal id As Integer)
            SendCommand("sub_select " & id)
        End Sub

        Public Sub SubtitleSize(ByVal size As Double)
            SendCommand("sub_scale " & Num(size) & " 1")
        End Sub

        ''' <summary>
        ''' In seconds, as the -subdelay that Converter passes: positive shows them later.
        ''' </summary>
        Public Sub SubtitleDelay(ByVal delay As Double)
            SendCommand("sub_delay " & Num(delay) & " 1")
        End Sub

        ''' <summary>
        ''' 0 (top) to 100 (bottom).
        ''' </summary>
        Public Sub SubtitlePosition(ByVal pos As Integer)
            SendCommand("sub_pos " & pos & " 1")
        End Sub

        Public Sub SetImageContrast(ByVal value As Integer)
            SendCommand("contrast " & value & " 1")
        End Sub

        Public Sub SetImageBrightness(ByVal value As Integer)
            SendCommand("brightness " & value & " 1")
        End Sub

        Public Sub SetImageSaturation(ByVal value As Integer)
            SendCommand("saturation " & value & " 1")
        End Sub

        ''' <summary>
        ''' In seconds, as the -delay that Converter passes.
        ''' </summary>
        Public Sub SetAudioDelay(ByVal delay As Double)
            SendCommand("audio_delay " & Num(delay) & " 1")
        End Sub

        ''' <summary>
        ''' Most commands would resume a paused player, or step it a frame, so they are sent to
        ''' keep the pause as it is. A seek resumes, and a pause toggles.
        ''' </summary>
        Private Sub SendCommand(ByVal command As String, Optional ByVal keepPause As Boolean = True)
            If HasExited Then Return
            If keepPause Then command = "pausing_keep_force " & command
            Send(_process, command)
        End Sub

        Private Shared Sub Send(ByVal p As Process, ByVal command As String)
            Try
                p.StandardInput.WriteLine(command)
                p.StandardInput.Flush()
            Catch ex As IOException
                ' The player has just exited.
            End Try
        End Sub

        Private Sub Process_OutputDataReceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs)
            If e.Data Is Nothing Then Return
            Dim line As String = e.Data
            ' The log is only written on the host's thread, where the callers read it.
            OnHostThread(Sub() LogOutputData.AppendLine(line))
            ' The screenshot filter reports each file as: *** screenshot 'shot0001.png' ***
            If e.Data.StartsWith("*** screenshot '") Then
                Dim shot As String = Path.Combine(CType(sender, Process).StartInfo.WorkingDirectory, e.Data.Split("'"c)(1))
                OnHostThread(Sub() RaiseEvent TakeScreenshot(shot))
            End If
        End Sub

        ''' <summary>
        ''' The end of the file, or a failure. A player that Stop ended is ignored.
        ''' </summary>
        Private Sub Process_Exited(ByVal sender As Object, ByVal e As EventArgs)
            If sender IsNot _process Then Return
            PlayStatus = MediaStatus.Stopped
            OnHostThread(Sub() RaiseEvent Exited())
        End Sub

        Private Sub OnHostThread(ByVal action As MethodInvoker)
            Try
                If _host.InvokeRequired Then
                    _host.BeginInvoke(action)
                Else
                    action()
                End If
            Catch ex As InvalidOperationException
                ' The host is gone.
            End Try
        End Sub

        Private Shared Function Num(ByVal value As Double) As String
            Return value.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
