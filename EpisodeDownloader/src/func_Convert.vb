''' <summary>
''' Converts one queued media file by turning the module's shared Convert_ variables and the profile
''' mySetting(Convert_Parm_ID) into a command line, running the converter named by Func.FFMpegName
''' from the program folder, and blocking until it exits. Before StartConvert is called, the caller
''' must fill in the input and output paths, the trim and crop values, the list row, the label, the
''' progress bar and the two indexes. The converter's error stream arrives line by line in
''' OutputDataHandler, which passes progress lines to ShowProgress and status to ShowStatus.
''' ShowStatus updates the row, the record's Video_ConvertStatus text and the RP counters. After the
''' converter exits, any run whose record never reached "complete" is shown as stopped.
''' </summary>
Module VideoConvert

#Region "变量"
    ''' <summary>
    ''' ShowStatus sets Status on this row. If the row is Nothing, ShowStatus swallows the exception
    ''' and no status is shown anywhere.
    ''' </summary>
    Public Convert_ItemConvert As UC_ListviewItem
    ''' <summary>
    ''' Set to True only when starting or waiting on the converter throws.
    ''' </summary>
    Public Convert_Stop As Boolean = False
    Public Convert_InputFile As String
    Public Convert_OutputFile As String
    Public Convert_OutputPath As String
    ''' <summary>
    ''' Crop amounts are in pixels, and 0 means no crop. StartConvert rounds an odd value down to
    ''' even and writes the rounded value back into these shared variables.
    ''' </summary>
    Public Convert_CropTop As Integer = 0
    Public Convert_CropBottom As Integer = 0
    Public Convert_CropLeft As Integer = 0
    Public Convert_CropRight As Integer = 0
    ''' <summary>
    ''' The total is compared with the trimmed length to decide whether to trim. ShowProgress
    ''' compares it with the time= value from the converter, so both must use that unit.
    ''' </summary>
    Public Convert_TotalDuration As Integer
    ''' <summary>
    ''' Inserted verbatim after -ss whenever the trimmed length differs from the total.
    ''' </summary>
    Public Convert_TrimmedStartTime As String
    ''' <summary>
    ''' Serves both as the -t argument and as the divisor for the progress percentage. A value of 0
    ''' makes ShowProgress fail, and the file is then marked as an error.
    ''' </summary>
    Public Convert_TrimmedLength As Integer
    Public Convert_StatusPic As PictureBox
    Public Convert_OutputInfomation As Label
    Public Convert_ProgressBar As myProgressBarConvert
    ''' <summary>
    ''' Holds the full argument string for the last run, quoted paths included. It is still readable
    ''' after StartConvert returns.
    ''' </summary>
    Public Convert_Parm_Str As String
    ''' <summary>
    ''' Index into myConvertParm. ShowStatus writes "complete" or "error" into that record, and
    ''' StartConvert reads it back after the converter exits.
    ''' </summary>
    Public Convert_myConvertParmID As Integer        '保存在myConvertParm中的ID
    Public Convert_ItemIndex As Integer
    Public Convert_Video_Height As Integer = 0
    Public Convert_Video_Width As Integer = 0
    ''' <summary>
    ''' When True, only audio options are built. Crop, the profile's drop flags and the extension
    ''' special cases are all skipped.
    ''' </summary>
    Public Convert_IsAudio As Boolean = False
    Public Convert_NoVideo As Boolean = False
    Public Convert_NoAudio As Boolean = False
    ''' <summary>
    ''' Index into mySetting for the profile in use. An out-of-range value throws, and the outer
    ''' catch marks the file as an error.
    ''' </summary>
    Public Convert_Parm_ID As Int16 = 0
    ''' <summary>
    ''' The profiles, the records of the queued files (a file's record is at its Convert_ID, the
    ''' count when it was added), the selected row, and the running converter's process id (-1 for
    ''' none).
    ''' </summary>
    Public mySetting() As ConvertSetting = {}
    Public myConvertParm() As ConvertParm = {}
    Public Convert_ID As Integer = 0
    Public Convert_SelectedItem As UC_ListviewItem = Nothing
    Public Convert_PID As Integer = -1
#End Region

#Region "开始转换"
    ''' <summary>
    ''' Builds the argument string in a fixed order: input, video options, audio options, trim, then
    ''' overwrite and output. It then runs the converter and waits on the calling thread until it
    ''' exits. Errors while building the arguments are only logged. Errors while starting or waiting
    ''' also show a message box and kill the converter if it is still running.
    ''' </summary>
    Public Sub StartConvert()


        Try
            Dim audioParam As String = ""
            Dim videoParam As String = ""
            Dim trimmedParam As String
            ' The row shows as converting before any converter output arrives.
            ShowStatus(ConvertStatus.Converting)
            ' Equal lengths mean the whole file is converted, with no trim options. For example, a
            ' total of 120 with a trimmed length of 30 and start "00:00:10" gives " -ss 00:00:10
            ' -t 30 ".
            If (Convert_TotalDuration = Convert_TrimmedLength) Then '是全部转换,无需裁剪
                trimmedParam = ""
            Else      '仅转换指定片断
                trimmedParam = " -ss " & Convert_TrimmedStartTime & " -t " & Convert_TrimmedLength & " "
            End If

            If Convert_IsAudio = False Then
                Dim cropParam As String = ""
                '1.处理视频的参数:
                If Convert_CropTop <> 0 Then
                    ' Odd crops are rounded down to even, so 7 becomes 6. Under VB's Mod, -3
                    ' becomes -4. A crop of 0 writes no option at all.
                    If Convert_CropTop Mod 2 <> 0 Then Convert_CropTop -= 1
                    cropParam = " -croptop " & Convert_CropTop
                End If
                If Convert_CropBottom <> 0 Then
                    If Convert_CropBottom Mod 2 <> 0 Then Convert_CropBottom -= 1
                    cropParam = cropParam & " -cropbottom " & Convert_CropBottom
                End If
                If Convert_CropLeft <> 0 Then
                    If Convert_CropLeft Mod 2 <> 0 Then Convert_CropLeft -= 1
                    cropParam = cropParam & " -cropleft " & Convert_CropLeft
                End If
                If Convert_CropRight <> 0 Then
                    If Convert_CropRight Mod 2 <> 0 Then Convert_CropRight -= 1
                    cropParam = cropParam & " -cropright " & Convert_CropRight
                End If
                ' The With block reads every option from the selected profile. The checks after it
                ' repeat the mySetting lookup instead of using the With target.
                With mySetting(Convert_Parm_ID)
                    '声音处理
                    If .Setting_NoAudio = 0 Then  '代表需要转换视频中的音频部分
                        Dim audioChannel As String
                        Dim AudioEncoder As String
                        If .Setting_AudioChannel = "Stereo" Then
                            audioChannel = 2
                        Else
                            audioChannel = 1
                        End If

                        AudioEncoder = .Setting_AudioEncoder.ToLower
                        If AudioEncoder = "mp3" Then AudioEncoder = "libmp3lame"
                        ' "Auto" leaves the audio bit rate to the converter. Otherwise "128" is
                        ' read as kbit/s and passed as -ab 128000.
                        If .Setting_AudioBitRate = "Auto" Then
                            audioParam = "-acodec " & AudioEncoder & " -ar " & .Setting_AudioSampleRate & " -ac " & audioChannel
                        Else
                            audioParam = "-acodec " & AudioEncoder & " -ab " & CDbl(.Setting_AudioBitRate) * 1000 & " -ar " & .Setting_AudioSampleRate & " -ac " & audioChannel
                        End If
                    Else '无需音频
                        audioParam = " -an "
                    End If

                    If .Setting_NoVideo = 0 Then  '代表需要转换视频中的视频部分
                        Dim videoResolution As String = ""
                        Dim videoFrameRate As String = ""
                        Dim videoBitRate As String = ""
                        Dim videoAspectRatio As String = ""
                        Dim videoEncoder As String
                        ' The text is compared numerically under late binding, and Or evaluates
                        ' both sides. Both values therefore have to be numeric even when the first
                        ' one is already 0.
                        If .Setting_VideoWidth = 0 Or .Setting_VideoHeight = 0 Then
                            videoResolution = ""
                        Else
                            videoResolution = " -s " & .Setting_VideoWidth & "x" & .Setting_VideoHeight & " "
                        End If

                        If .Setting_VideoFrameRate = "Auto" Then
                            videoFrameRate = ""
                        Else
                            videoFrameRate = " -r " & .Setting_VideoFrameRate & " "
                        End If

                        If .Setting_VideoBitRate = "Auto" Then
                            videoBitRate = ""
                        Else
                            ' The bit rate is in kbit/s; for example, "800" becomes " -b 800k ".
                            videoBitRate = " -b " & .Setting_VideoBitRate & "k "
                        End If

                        If .Setting_VideoAspect = "Auto" Then
                            videoAspectRatio = ""
                        Else
                            videoAspectRatio = " -aspect " & .Setting_VideoAspect & " "
                        End If

                        ' Trimming and lowercasing make " H264" match the libx264 mapping.
                        videoEncoder = .Setting_VideoEncoder.ToLower.Trim
                        If videoEncoder = "h264" Then videoEncoder = "libx264"
                        ' This is the general video string. Each extension check below replaces it
                        ' completely, and a later match overwrites an earlier one.
                        videoParam = " -vcodec " & videoEncoder & videoResolution & videoAspectRatio & videoFrameRate & videoBitRate & cropParam & " "
                        ' For swf, the container is forced with -f swf, and both the codec and the
                        ' crop options are dropped.
                        If mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "swf" Then
                            videoParam = " -f swf " & videoResolution & videoAspectRatio & videoFrameRate & videoBitRate & " "
                        End If
                        ' The vob, VCD mpg and dpg strings use the profile encoder lowercased but
                        ' untrimmed, without the libx264 mapping, and then add a target or
                        ' container option.
                        If mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "vob" Then
                            videoParam = " -vcodec " & .Setting_VideoEncoder.ToLower & videoResolution & videoAspectRatio & videoFrameRate & videoBitRate & cropParam & " -target dvd "
                        End If

                        ' Only an mpg profile whose name contains "VCD" gets "-target vcd"; any
                        ' other mpg keeps the general string.
                        If mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "mpg" And mySetting(Convert_Parm_ID).Setting_Name.Contains("VCD") Then
                            videoParam = " -vcodec " & .Setting_VideoEncoder.ToLower & videoResolution & videoAspectRatio & videoFrameRate & videoBitRate & cropParam & " -target vcd "
                        End If
                        If mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "dpg" Then
                            videoParam = " -vcodec " & .Setting_VideoEncoder.ToLower & videoResolution & videoAspectRatio & videoFrameRate & videoBitRate & cropParam & " -f mpeg "
                        End If

                        ' This check runs last, so libxvid wins over every extension case. It also
                        ' appends "-aspect 4:3" after any aspect chosen earlier.
                        If videoEncoder = "libxvid" Then videoParam = " -vcodec " & .Setting_VideoEncoder.ToLower & videoResolution & videoAspectRatio & videoFrameRate & videoBitRate & cropParam & " -aspect 4:3 "
                    Else '仅转换音频
                        ' The profile's drop-video flag is set, so the video stream is discarded.
                        videoParam = " -vn "
                    End If
                End With
                ' Quoting both paths keeps spaces intact. The -y option lets the converter
                ' overwrite an existing output file.
                Convert_Parm_Str = " -i " & ControlChars.Quote & Convert_InputFile & ControlChars.Quote & videoParam & audioParam & trimmedParam & " -y " & ControlChars.Quote & Convert_OutputFile & ControlChars.Quote

                ' DV discards the video, audio and crop options and keeps only input, target, trim
                ' and output; 576 lines are PAL, any other height NTSC. CDbl requires the height
                ' to be numeric.
                If mySetting(Convert_Parm_ID).Setting_ExtName.ToLower = "dv" Then
                    If CDbl(mySetting(Convert_Parm_ID).Setting_VideoHeight) = 576 Then
                        Convert_Parm_Str = " -i " & ControlChars.Quote & Convert_InputFile & ControlChars.Quote & " -target pal-dv " & trimmedParam & " -y " & ControlChars.Quote & Convert_OutputFile & ControlChars.Quote
                    Else
                        Convert_Parm_Str = " -i " & ControlChars.Quote & Convert_InputFile & ControlChars.Quote & " -target ntsc-dv " & trimmedParam & " -y " & ControlChars.Quote & Convert_OutputFile & ControlChars.Quote
                    End If
                End If
            Else
                Dim audioChannel As String
                ' In the audio-only path, "mp3" is not mapped to libmp3lame, and the profile's
                ' drop flags are ignored.
                With mySetting(Convert_Parm_ID)
                    If .Setting_AudioChannel = "Stereo" Then
                        audioChannel = 2
                    Else
                        audioChannel = 1
                    End If

                    ' "Auto" leaves -ab out, as the video path does.
                    audioParam = " -acodec " & .Setting_AudioEncoder.ToLower & If(.Setting_AudioBitRate = "Auto", "", " -ab " & CDbl(.Setting_AudioBitRate) * 1000) & "  -ar " & .Setting_AudioSampleRate & " -ac " & audioChannel

                    ' No video options are passed in this path.
                    Convert_Parm_Str = " -i " & ControlChars.Quote & Convert_InputFile & ControlChars.Quote & audioParam & trimmedParam & " -y " & ControlChars.Quote & Convert_OutputFile & ControlChars.Quote
                End With
            End If
            Try
                Dim ProcessX As Process = New Process()
                With ProcessX
                    ' The converter is resolved from the program's startup folder, not from PATH.
                    .StartInfo.FileName = Application.StartupPath & "\" & Func.FFMpegName
                    ' Shell execution must be off for stream redirection to work. Only standard
                    ' error is read, through the handler below.
                    .StartInfo.UseShellExecute = False
                    .StartInfo.RedirectStandardError = True
                    .StartInfo.RedirectStandardOutput = True
                    .StartInfo.CreateNoWindow = True
                    .StartInfo.Arguments = Convert_Parm_Str
                End With
                ' The handler is attached before Start so that no early lines are missed.
                ' BeginErrorReadLine can only be called after Start.
                AddHandler ProcessX.ErrorDataReceived, New DataReceivedEventHandler(AddressOf OutputDataHandler)
                '-------------------------------------------
                ProcessX.Start()

                ' The process id is kept so that the catch block can find and kill the converter
                ' if anything after this point throws.
                Convert_PID = ProcessX.Id
                Log(Convert_PID, True)
                '----------------------------------------------
                ProcessX.PriorityClass = ProcessPriorityClass.BelowNormal
                ' Asynchronous reading delivers each error line to OutputDataHandler on another
                ' thread while this thread waits.
                ProcessX.BeginErrorReadLine()
                ' The parameterless WaitForExit also waits for the redirected error stream to
                ' drain. Every handler call is therefore finished before the status check below.
                ProcessX.WaitForExit()
                If ProcessX.HasExited Then
                    ' "complete" appears only if some output line started with "video". A failed
                    ' or killed run ends as StopConvert on the row, and a record already marked
                    ' "error" keeps that text.
                    If myConvertParm(Convert_myConvertParmID).Video_ConvertStatus = "complete" Then

                    Else
                        ShowStatus(ConvertStatus.StopConvert)
                    End If
                End If
                ' The process object is released and Convert_PID is reset to -1, which tells the
                ' catch block and other code that no converter is running.
                ProcessX.Close()
                ProcessX.Dispose()
                Convert_PID = -1
                Convert_OutputInfomation.Text = "" '当访问结束后,将状态文字清空
                '----------------------------------------------
            Catch ex As Exception
                ' Starting or waiting failed. The file is marked as an error, and a still-running
                ' converter is killed through its stored process id.
                ShowStatus(ConvertStatus.ErrorConvert)
                If Convert_PID <> -1 Then
                    Try
                        ' GetProcessById throws if the process no longer exists. The inner catch
                        ' logs that case instead of letting it escape.
                        If Process.GetProcessById(Convert_PID).HasExited = False Then
                            Process.GetProcessById(Convert_PID).Kill()
                            Convert_PID = -1
                        End If
                    Catch ex1 As Exception
                        ShowStatus(ConvertStatus.ErrorConvert)
                        Log(ex1.Message, True)
                    End Try

                End If
                Convert_Stop = True
                Log(ex.Message, True)
                ' Only this inner failure path shows a message box. Failures while building the
                ' arguments are only logged by the outer catch.
                Tools.MsgBox.Show(ex.Message, MsgBoxType._Error)
            End Try
        Catch ex As Exception
            ShowStatus(ConvertStatus.ErrorConvert)
            Log(ex.Message, True)
        End Try


    End Sub

#End Region

#Region " 輸出資料處理 "
    ''' <summary>
    ''' Runs once per error-stream line, on a thread other than the one waiting in StartConvert. The
    ''' null line that signals the end of the stream is ignored. Only lines starting with frame,
    ''' size, Could or video affect the status, progress bar and label; all other output is dropped.
    ''' </summary>
    Private Sub OutputDataHandler(ByVal sendingProcess As Object, ByVal outLine As DataReceivedEventArgs)

        Try
            If String.IsNullOrEmpty(outLine.Data) = False Then
                Dim Str2Show As String = outLine.Data.ToString.Trim
                If Str2Show.StartsWith("frame") _
                    Or Str2Show.StartsWith("size") _
                    Or Str2Show.StartsWith("Could") _
                    Or Str2Show.StartsWith("video") _
                    Then

                    ' For example, "frame=  250 fps=25 ..." means the conversion is still running.
                    ' A line starting with "video" is the closing summary and marks the file
                    ' complete, and "Could ..." marks it as failed.
                    If Str2Show.StartsWith("frame") Or Str2Show.StartsWith("size") Then
                        ShowStatus(ConvertStatus.Converting)
                    ElseIf Str2Show.StartsWith("video") Then
                        ShowStatus(ConvertStatus.Complete)
                    Else
                        ShowStatus(ConvertStatus.ErrorConvert)
                    End If

                    ' ShowProgress resets the bar to 0 for the "video" and "Could" lines, because
                    ' it only parses frame and size lines.
                    ShowProgress(Str2Show)
                    Convert_OutputInfomation.Text = Str2Show
                End If
            End If
        Catch ex As Exception
            Log(ex.Message, True)
        End Try

    End Sub

#End Region


#Region "將輸出的資訊分行顯示 - 主要是為了抓取進度資料"
    ''' <summary>
    ''' Scans a progress line for its time= token and sets the bar to elapsed time divided by
    ''' trimmed length, as a percentage. For example, with "frame=  250 ... time=10.00 bitrate=..."
    ''' and a trimmed length of 40, the bar is set to 25.
    ''' </summary>
    Private Sub ShowProgress(ByVal str As String)
        Try
            Dim pastFirstToken As Boolean = False
            If str.StartsWith("frame") Or str.StartsWith("size") Then
                ' Splitting on single spaces leaves empty tokens where there are runs of spaces.
                ' The StartsWith test below passes over them.
                Dim arr As Object = Split(str, " ")
                Dim CurrentDuration As Double
                Dim timeStr As Object
                For i As Integer = 0 To UBound(arr)
                    ' The first token is skipped, so time= is never taken from the line's opening
                    ' word.
                    If pastFirstToken Then
                        If arr(i).ToString.ToLower.StartsWith("time") Then
                            timeStr = Split(arr(i), "=")
                            ' A time value that CDbl cannot read throws, and the catch marks the
                            ' file as failed.
                            CurrentDuration = CDbl(timeStr(1))
                            ' Times beyond the full duration leave the bar unchanged.
                            If CurrentDuration <= Convert_TotalDuration Then
                                ' CInt rounds half to even, so 62.5 becomes 62. A trimmed length
                                ' of 0 makes the quotient infinite, CInt then throws, and the file
                                ' is marked as an error.
                                Convert_ProgressBar.Progress_Value = (CInt(CurrentDuration / Convert_TrimmedLength * 100))
                            End If
                        End If
                    End If

                    pastFirstToken = True
                Next
            Else
                ' Any line that is not a progress line resets the bar to 0.
                Convert_ProgressBar.Progress_Value = 0
            End If
        Catch ex As Exception
            ShowStatus(ConvertStatus.ErrorConvert)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Copies the status to the current row. Only Complete and ErrorConvert also write
    ''' Video_ConvertStatus on the current record and add to the RP success or error counter. Each
    ''' call adds one to the counter. Any exception, such as a missing row or a bad record index, is
    ''' swallowed.
    ''' </summary>
    Private Sub ShowStatus(ByVal status As ConvertStatus)
        Try
            With Convert_ItemConvert
                Select Case status
                    Case ConvertStatus.StopConvert
                        .Status = ConvertStatus.StopConvert
                    Case ConvertStatus.Converting
                        .Status = ConvertStatus.Converting
                    Case ConvertStatus.Complete
                        .Status = ConvertStatus.Complete
                        myConvertParm(Convert_myConvertParmID).Video_ConvertStatus = "complete"
                        RP.ConvertSuccessCount_Add()
                    Case ConvertStatus.ErrorConvert
                        .Status = ConvertStatus.ErrorConvert
                        myConvertParm(Convert_myConvertParmID).Video_ConvertStatus = "error"
                        RP.ConvertErrorCount_Add()
                End Select
            End With
        Catch ex As Exception

        End Try
    End Sub
End Module


''' <summary>
''' Holds the record of one queued file: its paths and names, playing time, trim range, size, crop
''' amounts, the index of its profile and the status text that the converter module writes.
''' </summary>
Public Class ConvertParm

    Private _id As Int16
    Private _fullNameInput As String
    Private _fullNameOutput As String
    Private _NameInput As String
    Private _NameOutput As String
    ''' <summary>
    ''' Starts empty. ShowStatus sets it to "complete" or "error", and StartConvert treats anything
    ''' other than "complete" as a stopped run.
    ''' </summary>
    Private _ConvertStatus As String = ""
    Private _playTime_Sec As Integer
    Private _playTime_String As String
    Private _StartedTime As String
    Private _EndTime As String
    Private _TrimmedLength As Integer
    Private _width As Integer = 0
    Private _height As Integer = 0
    ''' <summary>
    ''' The crop values are stored as Int16 behind Integer properties. Assigning a value above 32767
    ''' or below -32768 throws an OverflowException in the setter.
    ''' </summary>
    Private _cropTop As Int16 = 0
    Private _cropBottom As Int16 = 0
    Private _cropLeft As Int16 = 0
    Private _cropRight As Int16 = 0

    Public Property Width() As Integer
        Get
            Return Me._width
        End Get
        Set(ByVal value As Integer)
            Me._width = value
        End Set
    End Property

    Public Property Height() As Integer
        Get
            Return Me._height
        End Get
        Set(ByVal value As Integer)
            Me._height = value
        End Set
    End Property


    Public Property Video_SettingID() As Int16
        Get
            Return Me._id
        End Get
        Set(ByVal value As Int16)
            Me._id = value
        End Set
    End Property

    Public Property Video_FullNameInput() As String
        Get
            Return Me._fullNameInput
        End Get
        Set(ByVal value As String)
            Me._fullNameInput = value
        End Set
    End Property

    Public Property Video_FullNameOutput() As String
        Get
            Return Me._fullNameOutput
        End Get
        Set(ByVal value As String)
            Me._fullNameOutput = value
        End Set
    End Property

    Public Property Video_NameOutput() As String
        Get
            Return _NameOutput
        End Get
        Set(ByVal value As String)
            Me._NameOutput = value
        End Set
    End Property

    Public Property Video_ConvertStatus() As String
        Get
            Return Me._ConvertStatus
        End Get
        Set(ByVal value As String)
            Me._ConvertStatus = value
        End Set
    End Property

    Public Property Video_TrimmedStartedTime() As String
        Get
            Return Me._StartedTime
        End Get
        Set(ByVal value As String)
            Me._StartedTime = value
        End Set
    End Property

    Public Property Video_TrimmedEndTime() As String
        Get
            Return Me._EndTime
        End Get
        Set(ByVal value As String)
            Me._EndTime = value
        End Set
    End Property

    Public Property Video_NameInput() As String
        Get
            Return Me._NameInput
        End Get
        Set(ByVal value As String)
            Me._NameInput = value
        End Set
    End Property

    Public Property Video_PlayTime_Sec() As Integer
        Get
            Return Me._playTime_Sec
        End Get
        Set(ByVal value As Integer)
            Me._playTime_Sec = value
        End Set
    End Property

    Public Property Video_PlayTime_String() As String
        Get
            Return Me._playTime_String
        End Get
        Set(ByVal value As String)
            Me._playTime_String = value
        End Set
    End Property

    Public Property Video_TrimmedLength() As Integer
        Get
            Return Me._TrimmedLength
        End Get
        Set(ByVal value As Integer)
            Me._TrimmedLength = value
        End Set
    End Property

    Public Property Video_CropTop() As Integer
        Get
            Return Me._cropTop
        End Get
        Set(ByVal value As Integer)
            Me._cropTop = value
        End Set
    End Property

    Public Property Video_CropBottom() As Integer
        Get
            Return Me._cropBottom
        End Get
        Set(ByVal value As Integer)
            Me._cropBottom = value
        End Set
    End Property

    Public Property Video_CropLeft() As Integer
        Get
            Return Me._cropLeft
        End Get
        Set(ByVal value As Integer)
            Me._cropLeft = value
        End Set
    End Property

    Public Property Video_CropRight() As Integer
        Get
            Return Me._cropRight
        End Get
        Set(ByVal value As Integer)
            Me._cropRight = value
        End Set
    End Property

End Class

''' <summary>
''' Keeps a title, a category number that starts at 0 and a description in private fields. No member
''' exposes them.
''' </summary>
Public Class ConvertProfile
    Private _title As String
    Private _cat As Integer = 0
    Private _desc As String
End Class
