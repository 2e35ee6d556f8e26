''' <summary>
''' Edits the crop margins of the myConvertParm entry chosen by _ID while the video previews with a
''' crop overlay. On load, the stored top, bottom, left and right margins are turned into a
''' rectangle: a left and top offset plus a width and height, held in four numeric controls. The
''' controls and the player's overlay mirror each other, and
''' _can_change_crop_area_by_numeric_up_down stops changes made in the player from being sent back
''' to it. OK turns the rectangle back into four margins and stores them in the same entry. _playing
''' and _stop track play, pause and stop for the play button and the trackbar.
''' </summary>
Public Class frmCrop
    Public _ID As Integer
    Public _url As String
    ''' <summary>
    ''' Margins in pixels, as read from the entry; Init_Position turns them into the rectangle shown
    ''' in the controls.
    ''' </summary>
    Public _top, _bottom, _left, _right As Short
    Public Video_Length As Integer
    Dim _playing As Boolean = False
    ''' <summary>
    ''' True after an explicit stop, or when the player reports position 0; Play then reloads the
    ''' video through LoadVideo instead of resuming.
    ''' </summary>
    Dim _stop As Boolean = False
    Dim _width, _height As Integer
    ''' <summary>
    ''' Set to False only while CropChanged copies the player's rectangle into the controls, so
    ''' their ValueChanged handlers do not push the same values back.
    ''' </summary>
    Dim _can_change_crop_area_by_numeric_up_down As Boolean = True
    ''' <summary>
    ''' Reads _url, _width, _height and Video_Length, so it must run after frmCrop_Load has filled
    ''' them in; playback always restarts from position 0.
    ''' </summary>
    Private Sub LoadVideo()
        Try
            With UC_VideoPlayer1
                .Length = Video_Length
                .FileName = _url
                .Video_Width = _width
                .Video_Height = _height
                .ShowCrop = True
                .USE_3D_DRIVER = False
                .Play()
            End With
            MyTrackBarTrimCrop1.Value = 0
            _playing = True
            _stop = False
            btnPlay.Image = My.Resources.pauseplay1
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    Private Sub StopVideo()
        Try
            UC_VideoPlayer1.Stop()
            MyTrackBarTrimCrop1.Value = 0
            _stop = True
            _playing = False
            btnPlay.Image = My.Resources.play_1
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    Private Sub btnCancel_Click() Handles btnCancel.MyClick
        Me.Close()
    End Sub
    Private Sub frmCrop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With Me
                ._url = myConvertParm(_ID).Video_FullNameInput
                ._top = myConvertParm(_ID).Video_CropTop
                ._bottom = myConvertParm(_ID).Video_CropBottom
                ._left = myConvertParm(_ID).Video_CropLeft
                ._right = myConvertParm(_ID).Video_CropRight
                _width = myConvertParm(_ID).Width
                _height = myConvertParm(_ID).Height
                .lblOrginalSize.Text = _width & "x" & _height
                ' Limits are set to the frame size before Init_Position assigns values, so the
                ' stored rectangle fits within them.
                .nudCropAreaWidth.Max = _width
                .nudCropAreaHeight.Max = _height
                .nudLeftMargin.Max = _width
                .nudTopMargin.Max = _height
                .Video_Length = myConvertParm(_ID).Video_PlayTime_Sec

            End With
            ' Init_Position runs after the player is set up, so the ValueChanged handlers, with
            ' the flag still True, pass the stored rectangle to a player that already knows the
            ' frame size.
            LoadVideo()
            Init_Position()
            MyTrackBarTrimCrop1.Max = Video_Length
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Stops the player so the preview does not keep running after the dialog closes.
    ''' </summary>
    Private Sub frmcrop_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        UC_VideoPlayer1.Stop()
    End Sub
    Sub Init_Position()
        Try
            ' Example: width 1920, left 100, right 20 gives a crop width of 1920 - 120 = 1800.
            nudCropAreaWidth.Value = _width - (_left + _right)
            nudCropAreaHeight.Value = _height - (_top + _bottom)
            nudLeftMargin.Value = _left
            nudTopMargin.Value = _top
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Selects the whole frame; the stored entry changes only if OK is pressed afterwards.
    ''' </summary>
    Sub ResetPosition()
        nudTopMargin.Value = 0
        nudLeftMargin.Value = 0
        nudCropAreaWidth.Value = _width
        nudCropAreaHeight.Value = _height
    End Sub
    Private Sub btnReset_Click() Handles btnReset.MyClick
        ResetPosition()
    End Sub
    Private Sub btnOK_Click() Handles btnOK.MyClick
        Try
            Dim top, left, bottom, right As Short
            top = nudTopMargin.Value
            left = nudLeftMargin.Value
            ' Bottom and right are whatever the rectangle leaves uncovered. Example: height 1080,
            ' top 40, crop height 1000 gives bottom 1080 - 1040 = 40. If the rectangle runs past
            ' the frame edge, the negative result is clamped to 0 below.
            bottom = _height - (nudCropAreaHeight.Value + top)
            right = _width - (nudCropAreaWidth.Value + left)
            If bottom < 0 Then
                bottom = 0
            End If
            If right < 0 Then
                right = 0
            End If
            ' The entry is written only here, so closing the form any other way keeps the old
            ' margins.
            With myConvertParm(_ID)
                .Video_CropTop = top
                .Video_CropBottom = bottom
                .Video_CropLeft = left
                .Video_CropRight = right
            End With
            Me.Close()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Sub btnClose_Click() Handles btnCancel.MyClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' If stopped, LoadVideo restarts from the beginning; otherwise the button toggles between
    ''' pause and resume and swaps the icon to match.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Try
            With UC_VideoPlayer1
                If _stop Then
                    LoadVideo()
                Else
                    If _playing Then
                        .Pause()
                        btnPlay.Image = My.Resources.play_1
                        _playing = False
                    Else
                        .Play()
                        btnPlay.Image = My.Resources.pauseplay1
                        _playing = True
                    End If
                End If
            End With
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
        StopVideo()
    End Sub
    ''' <summary>
    ''' Seeks the player to the trackbar value in seconds. If playback was paused but not stopped,
    ''' the state and icon are switched to playing.
    ''' </summary>
    Private Sub myTrackBar1_myScroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyTrackBarTrimCrop1.myScroll
        Try
            UC_VideoPlayer1.TimePosition = MyTrackBarTrimCrop1.Value
            If Not _playing And Not _stop Then
                btnPlay.Image = My.Resources.pauseplay1
                _playing = True
                _stop = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The player reports position 0 as stopped: the form is reset so the next Play reloads the
    ''' video. Any other value moves the trackbar and updates the elapsed/total label.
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
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    ''' <summary>
    ''' Raised when the overlay rectangle is changed in the player. The flag is cleared around the
    ''' four assignments so the controls update without feeding back into the player.
    ''' </summary>
    Private Sub UC_VideoPlayer1_CropChanged(ByVal left As Integer, ByVal top As Integer, ByVal w As Integer, ByVal h As Integer) Handles UC_VideoPlayer1.CropChanged
        Try
            _can_change_crop_area_by_numeric_up_down = False
            nudLeftMargin.Value = left
            nudTopMargin.Value = top
            nudCropAreaWidth.Value = w
            nudCropAreaHeight.Value = h
            _can_change_crop_area_by_numeric_up_down = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends only edits the user makes in the controls to the overlay. The other three ValueChanged
    ''' handlers follow the same rule.
    ''' </summary>
    Private Sub nudCropAreaWidth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudCropAreaWidth.ValueChanged
        Try
            If _can_change_crop_area_by_numeric_up_down Then
                UC_VideoPlayer1.Crop_Width = nudCropAreaWidth.Value
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try

    End Sub

    Private Sub nudCropAreaHeight_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudCropAreaHeight.ValueChanged
        Try
            If _can_change_crop_area_by_numeric_up_down Then
                UC_VideoPlayer1.Crop_Height = nudCropAreaHeight.Value
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    Private Sub nudLeftMargin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudLeftMargin.ValueChanged
        Try
            If _can_change_crop_area_by_numeric_up_down Then
                UC_VideoPlayer1.Margin_Left = nudLeftMargin.Value
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try

    End Sub

    Private Sub nudTopMargin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTopMargin.ValueChanged
        Try
            If _can_change_crop_area_by_numeric_up_down Then
                UC_VideoPlayer1.Margin_Top = nudTopMargin.Value
            End If
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Brings the dialog to the front and repaints both it and the main form once it first appears.
    ''' </summary>
    Private Sub frmCrop_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Me.Activate()
            Me.Focus()
            My.Forms.frmMain.Refresh()
            Me.Refresh()
        Catch ex As Exception
            Tools.log(ex.ToString, True)
        End Try
    End Sub
End Class
