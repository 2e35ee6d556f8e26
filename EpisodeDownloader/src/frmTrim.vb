''' <summary>
''' Lets the user choose trim start and end times for one conversion item while previewing its
''' video. On load, the form copies the myConvertParm entry selected by myItemConvert.ConvertParmID
''' into its public fields, sets the maximum of all three trackbars to the video length in seconds,
''' starts playback, and shows the saved trim times. The two trim trackbars write HH:MM:SS text into
''' the start and end boxes through GetLength, and OK reads only those text boxes back. OK validates
''' the times against the video length, writes start, end and length into the same myConvertParm
''' entry, then closes the form. Playback state lives in _playing and _stop, and the player's
''' TimePositionChange event keeps the position trackbar and time label in step.
''' </summary>
Public Class frmTrim

    ''' <summary>
    ''' Must be set before the form loads; its ConvertParmID picks the myConvertParm entry that Load
    ''' reads and OK writes.
    ''' </summary>
    Public myItemConvert As UC_ListviewItem

    ''' <summary>
    ''' Video length in whole seconds, used as the maximum of every trackbar and as the upper bound
    ''' when the trim times are validated.
    ''' </summary>
    Public Video_Length As Integer

    Public Trim_URL As String
    Public Trim_StartTime As String
    Public Trim_EndTime As String
    Public Trim_Length As Integer
    Public Trim_FileName As String

    ''' <summary>
    ''' Together with _stop this gives three states: playing, paused (both False), and stopped
    ''' (_stop True), in which the Play button reloads the video instead of resuming it.
    ''' </summary>
    Dim _playing As Boolean = False
    Dim _stop As Boolean = False

    Private ScroolTimeManul As Boolean = False

#Region "Player Video"
    ''' <summary>
    ''' Resets the position trackbar and time label to zero, points the player at Trim_URL, then
    ''' starts it and marks the state as playing; Load and a Play click after a stop both come
    ''' through here.
    ''' </summary>
    Private Sub LoadVideo()
        Try
            With UC_VideoPlayer1
                MyTrackBarTrimCrop1.Value = 0
                .Length = Video_Length
                .USE_3D_DRIVER = True

                .FileName = Trim_URL

                _playing = True
                _stop = False
                btnPlay.Image = My.Resources.pauseplay1
                lblTime.Text = "00:00:00/" & FormatTimeFromSecondsToHHMMSS(Video_Length)

                .Play()
            End With
        Catch ex As Exception

            Log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the stopped state, so the next Play click restarts playback through LoadVideo.
    ''' </summary>
    Private Sub StopVideo()
        Try
            UC_VideoPlayer1.Stop()
            MyTrackBarTrimCrop1.Value = 0
            _stop = True
            _playing = False
            btnPlay.Image = My.Resources.play_1
        Catch ex As Exception

            Log(ex.ToString, True)
        End Try
    End Sub

    Public Sub Init_Player()
        Try
            LoadVideo()
        Catch ex As Exception

            Log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Stops the player before focus returns to the main form; Cancel uses Hide, so this handler
    ''' does not run for it.
    ''' </summary>
    Private Sub frmTrim_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            UC_VideoPlayer1.Stop()
            frmMain.Focus()
        Catch ex As Exception

            Log(ex.ToString, True)
        End Try

    End Sub

    ''' <summary>
    ''' Playback starts before the trim boxes and trackbars are filled, so the player is already
    ''' running when the saved trim times appear.
    ''' </summary>
    Private Sub frmTrim_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim parmID As Int16 = myItemConvert.ConvertParmID
            With myConvertParm(parmID)
                Trim_URL = .Video_FullNameInput
                Video_Length = .Video_PlayTime_Sec
                Trim_StartTime = .Video_TrimmedStartedTime
                Trim_EndTime = .Video_TrimmedEndTime
                Trim_Length = .Video_TrimmedLength
                Trim_FileName = .Video_NameInput
            End With


            MyTrackBarTrimCrop1.Max = Video_Length
            MyTrackBarTrimCrop1.Value = 0

            Init_Player()

            txtStartTime.Text = Trim_StartTime
            txtEndTime.Text = Trim_EndTime
            With MyTrimTrackbarLeft1
                .Max = Video_Length
                ' getSec expects the stored time in HH:MM:SS form; if parsing fails, this trackbar
                ' is set to 0.
                .Value = getSec(Trim_StartTime)
            End With
            With MyTrimTrackbarRight1
                .Max = Video_Length
                .Value = getSec(Trim_EndTime)
            End With
        Catch ex As Exception

            Log(ex.ToString, True)
        End Try


    End Sub


    ''' <summary>
    ''' Converts "HH:MM:SS" into seconds, e.g. "01:02:03" gives 3600 + 120 + 3 = 3723. If there are
    ''' fewer than three parts or a part is not numeric, the error is logged and the function falls
    ''' through to return 0.
    ''' </summary>
    Public Function getSec(ByVal str As String) As Integer
        Try

            Dim ar = Split(str, ":")
            Dim hour As Integer = ar(0)
            Dim min As Integer = ar(1)
            Dim sec As Integer = ar(2)

            Dim ts As Integer
            ts = (hour * 60 * 60) + (min * 60) + sec

            Return ts
        Catch ex As Exception

            Log(ex.ToString, True)
        End Try
    End Function


    ''' <summary>
    ''' Sets the trim back to the whole video, updating both the text boxes and the trackbars, since
    ''' the trackbars' Scroll handlers are the only path from trackbar to text.
    ''' </summary>
    Private Sub btnReset_Click() Handles btnReset.MyClick
        Try
            txtStartTime.Text = "00:00:00"
            txtEndTime.Text = FormatTimeFromSecondsToHHMMSS(Video_Length)
            MyTrimTrackbarLeft1.Value = 0
            MyTrimTrackbarRight1.Value = MyTrimTrackbarRight1.Max
        Catch ex As Exception

            Log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same three checks as OK but in Short arithmetic and with different messages. An end
    ''' time equal to the video length is rejected here, while OK accepts it. It only shows a
    ''' message and changes nothing. Totals above 32767 seconds overflow Short, and that error is
    ''' logged.
    ''' </summary>
    Public Sub CheckTime()
        Try
            Dim End_Sec As Short

            Dim Start_Time() = txtStartTime.Text.Split(":")
            Dim End_Time() = txtEndTime.Text.Split(":")
            Dim FullTimeCheck() = FormatTimeFromSecondsToHHMMSS(Video_Length).Split(":")

            Dim start_h As Short = Start_Time(0)
            Dim start_m As Short = Start_Time(1)
            Dim start_s As Short = Start_Time(2)

            Dim end_h As Short = End_Time(0)
            Dim end_m As Short = End_Time(1)
            Dim end_s As Short = End_Time(2)

            Dim full_h As Short = FullTimeCheck(0)
            Dim full_m As Short = FullTimeCheck(1)
            Dim full_s As Short = FullTimeCheck(2)

            Dim StartedLength As Short = (start_h * 60 * 60) + (start_m * 60) + start_s
            End_Sec = (end_h * 60 * 60) + (end_m * 60) + end_s
            Dim Fulllength As Short = (full_h * 60 * 60) + (full_m * 60) + full_s
            If StartedLength >= Fulllength Then
                Tools.MsgBox.Show(Lang.trimError1, MsgBoxType._Error)
                Exit Sub
            ElseIf End_Sec >= Fulllength Then
                Tools.MsgBox.Show(Lang.trimError2, MsgBoxType._Error)
                Exit Sub
            ElseIf StartedLength >= End_Sec Then
                Tools.MsgBox.Show(Lang.trimError1, MsgBoxType._Error)
                Exit Sub
            End If
        Catch ex As Exception

            Log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Formats a number of seconds as "HH:MM:SS", e.g. 3725 gives hour 3725 \ 3600 = 1, minutes
    ''' (3725 Mod 3600) \ 60 = 2, seconds 125 Mod 60 = 5, so "01:02:05". For any non-negative
    ''' duration the first branch is the one taken. Any error, such as an hour count too large for
    ''' Short, yields "00:00:00".
    ''' </summary>
    Public Function GetLength(ByVal duration As Long) As String
        Try
            Dim Hour As Short = 0
            Dim Min As Short = 0
            Dim Sec As Short = 0

            If duration \ 3600 >= 0 Then
                Hour = duration \ 3600
                If (duration Mod 3600) \ 60 >= 0 Then
                    Min = (duration Mod 3600) \ 60
                    Sec = duration Mod 3600 Mod 60
                Else
                    Sec = duration
                End If
            Else
                If duration \ 60 >= 0 Then
                    Min = duration \ 60
                    Sec = duration Mod 60
                Else
                    Sec = duration
                End If
            End If

            Dim strReturn As String = Format(Hour, "00") & ":" & Format(Min, "00") & ":" & Format(Sec, "00")

            Return strReturn
        Catch ex As Exception

            Return "00:00:00"
        End Try
    End Function

    Private Sub btnOK_Click() Handles btnOK.MyClick
        Try
            ' Both boxes must hold exactly eight characters (HH:MM:SS); otherwise OK does nothing
            ' and shows no message.
            If txtStartTime.Text.Length <> 8 Or txtEndTime.Text.Length <> 8 Then
                Exit Sub
            End If

            Dim End_Sec As Long
            Dim Start_Sec As Long

            Dim Start_Time() = txtStartTime.Text.Split(":")
            Dim End_Time() = txtEndTime.Text.Split(":")
            Dim FullTimeCheck() = FormatTimeFromSecondsToHHMMSS(Video_Length).Split(":")

            Dim start_h As Short = Start_Time(0)
            Dim start_m As Short = Start_Time(1)
            Dim start_s As Short = Start_Time(2)

            Dim end_h As Short = End_Time(0)
            Dim end_m As Short = End_Time(1)
            Dim end_s As Short = End_Time(2)

            Dim full_h As Short = FullTimeCheck(0)
            Dim full_m As Short = FullTimeCheck(1)
            Dim full_s As Short = FullTimeCheck(2)

            ' Long totals here, e.g. start "00:01:00" and end "00:02:30" give 60 and 150, so the
            ' stored length is 90.
            Start_Sec = (start_h * 60 * 60) + (start_m * 60) + start_s
            End_Sec = (end_h * 60 * 60) + (end_m * 60) + end_s

            Dim Fulllength As Long = (full_h * 60 * 60) + (full_m * 60) + full_s

            If Start_Sec >= Fulllength Then
                Tools.MsgBox.Show(Lang.trimError3, MsgBoxType._Error)
                Exit Sub
            ElseIf End_Sec > Fulllength Then
                Tools.MsgBox.Show(Lang.trimError4, MsgBoxType._Error)
                Exit Sub
            ElseIf Start_Sec >= End_Sec Then
                Tools.MsgBox.Show(Lang.trimError5, MsgBoxType._Error)
                Exit Sub

            End If

            ' The entry is written only after all checks pass, and the form closes only after that
            ' write.
            With myItemConvert
                With myConvertParm(myItemConvert.ConvertParmID)
                    .Video_TrimmedStartedTime = txtStartTime.Text.Trim
                    .Video_TrimmedEndTime = txtEndTime.Text.Trim
                    .Video_TrimmedLength = End_Sec - Start_Sec
                End With
            End With

            Me.Close()

        Catch ex As Exception

            Log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel hides the form without writing anything back, so the myConvertParm entry keeps its
    ''' previous trim values.
    ''' </summary>
    Private Sub btnClose_Click() Handles btnCancel.MyClick
        UC_VideoPlayer1.Stop()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Seeks the player to the trackbar value. When paused (both flags False), it switches the
    ''' button and flag to playing without calling Play. In the stopped state the flags stay
    ''' unchanged.
    ''' </summary>
    Private Sub myTrackBar1_myScroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyTrackBarTrimCrop1.myScroll
        Try
            UC_VideoPlayer1.TimePosition = MyTrackBarTrimCrop1.Value
            If _playing = False And _stop = False Then
                btnPlay.Image = My.Resources.pauseplay1
                _playing = True
                _stop = False
            End If

        Catch ex As Exception

            Log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' A reported position of 0 is treated as the end of playback and puts the form in the stopped
    ''' state, so the next Play click reloads the video from the start.
    ''' </summary>
    Private Sub UC_VideoPlayer1_TimePositionChange(ByVal Seconds As Integer) Handles UC_VideoPlayer1.TimePositionChange
        Try

            If Seconds = 0 Then
                MyTrackBarTrimCrop1.Value = 0
                _stop = True
                _playing = False
                btnPlay.Image = My.Resources.play_1
            Else
                MyTrackBarTrimCrop1.Value = Seconds
                lblTime.Text = FormatTimeFromSecondsToHHMMSS(Seconds) & "/" & FormatTimeFromSecondsToHHMMSS(Video_Length)
            End If

        Catch ex As Exception

            Log(ex.ToString, True)
        End Try
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Try
            With UC_VideoPlayer1

                ' After a stop, the player is reloaded rather than resumed.
                If _stop = True Then
                    LoadVideo()
                    Return
                End If


                If _playing = True Then
                    .Pause()
                    btnPlay.Image = My.Resources.play_1
                    _playing = False
                Else
                    .Play()
                    btnPlay.Image = My.Resources.pauseplay1
                    _playing = True
                End If

            End With
        Catch ex As Exception

            Log(ex.ToString, True)
        End Try
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        StopVideo()
    End Sub


    ''' <summary>
    ''' Trackbar values are seconds; the text box gets the HH:MM:SS form that OK parses.
    ''' </summary>
    Private Sub MyTrimTrackbarLeft1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyTrimTrackbarLeft1.Scroll
        txtStartTime.Text = GetLength(MyTrimTrackbarLeft1.Value)
    End Sub

    ''' <summary>
    ''' Same conversion for the end time, whose trackbar maximum is the video length.
    ''' </summary>
    Private Sub MyTrimTrackbarRight1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyTrimTrackbarRight1.Scroll
        txtEndTime.Text = GetLength(MyTrimTrackbarRight1.Value)
    End Sub
#End Region
End Class
