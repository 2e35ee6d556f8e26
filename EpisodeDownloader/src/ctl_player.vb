Imports EpisodeDownloader.Zenvitor
Imports System.IO

''' <summary>
''' User control that plays media through an Mplayer instance drawing into picPlayer, counts played
''' seconds with TimerPlay, and overlays a crop frame of four thin picture boxes plus a centre
''' handle. The frame can be dragged by its edges or moved whole, and each change is converted from
''' control pixels to source-video pixels and raised through the Crop event.
''' </summary>
Public Class ctl_player
    ''' <summary>
    ''' Raised on every timer tick, on a seek and when the player exits, carrying the raw seconds
    ''' and a "played / duration" string.
    ''' </summary>
    Public Event ShowPlayedTime(ByVal sender As ctl_player, ByVal time_sec As Integer, ByVal time_str As String)
    Public Event Crop(ByVal CropInfo As CropInfo)
    Public Event TakeScreenshot(ByVal fileName As String)
    ''' <summary>
    ''' Total length in whole seconds, filled by Init from the media's play time in milliseconds.
    ''' </summary>
    Private _duration As Integer
    Public Property MediaType As Mplayer.MediaFileType
    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below receive its start, seek, exit and
    ''' screenshot events.
    ''' </summary>
    Public WithEvents Mplayer As Mplayer

    Public Sub New()
        InitializeComponent()
        ' Created after InitializeComponent because it needs the already constructed picPlayer to
        ' draw into.
        Mplayer = New Mplayer(picPlayer)
    End Sub

    ''' <summary>
    ''' PlayedSeconds is only advanced by timer ticks, so starting playback is what switches the
    ''' counting on.
    ''' </summary>
    Private Sub Mplayer_StartPlaying() Handles Mplayer.StartPlaying
        TimerPlay.Enabled = True
    End Sub

    Private Sub Mplayer_TakeScreenshot(ByVal fname As String) Handles Mplayer.TakeScreenshot
        RaiseEvent TakeScreenshot(fname)
    End Sub

    Private Sub Mplayer_SeekToSeconds(ByVal sender As Mplayer, ByVal secs As Integer) Handles Mplayer.SeekToSeconds
        ' A seek overwrites the counter, and later ticks keep adding from this new position.
        PlayedSeconds = secs
        RaiseEvent ShowPlayedTime(Me, PlayedSeconds, GetPlayedStrings)
    End Sub

    Private Sub MplayerHasExited() Handles Mplayer.Exited
        ' An exit resets the counter to zero and refreshes the time display at once, without
        ' waiting for the next tick.
        PlayedSeconds = 0
        RaiseEvent ShowPlayedTime(Me, PlayedSeconds, GetPlayedStrings)
    End Sub

    Public Property VideoWidth As Integer
    Public Property VideoHeight As Integer
    ''' <summary>
    ''' Counted rather than read from the player: each TimerPlay tick adds one while the status is
    ''' Playing.
    ''' </summary>
    Public Property PlayedSeconds As Integer
    ''' <summary>
    ''' Crop state shared with callers. ResetCrop skips all frame work when it is Nothing, but
    ''' ResizeVideoAspect, ShowCropInfo and the drag handlers use it directly, so it must be
    ''' assigned before those run.
    ''' </summary>
    Public Property cInfo As CropInfo
    Public Property MediaInfo As MediaInfoWrapper.MediaInfo
    Public Property KeepAspect As Boolean

    ''' <summary>
    ''' Call after MediaInfo, MediaType and cInfo are set. ShowAudioInfo may switch MediaType to
    ''' AudioOnly, and that happens before the value is copied to Mplayer further down, so this
    ''' order decides what the player receives.
    ''' </summary>
    Public Sub Init()
        If Not MediaInfo Is Nothing Then
            With MediaInfo
                If Not Me.Mplayer Is Nothing Then
                    ' Play time arrives in milliseconds. Assigning to the Integer field rounds to
                    ' the nearest second, for example 125400 gives 125.
                    _duration = CDbl(MediaInfo.General(0).PlayTime) / 1000
                    If .VideoCount > 0 Then
                        Me.VideoWidth = .Video(0).Width
                        Me.VideoHeight = .Video(0).Height
                        ' Fits picPlayer to the video's aspect and frames the whole picture,
                        ' without raising Crop yet.
                        ResetCrop(False)
                    End If
                    ShowAudioInfo()
                End If
            End With
        End If

        If Not Me.Mplayer Is Nothing Then
            Me.Mplayer.MediaType = Me.MediaType
        End If

        ' A stored crop has its lines placed from its source-pixel rectangle. Otherwise the frame
        ' is reset to the full picture, and Crop is raised.
        If Not cInfo Is Nothing Then
            If cInfo.Enabled Then
                InitCropInfo(cInfo.Left, cInfo.Top, cInfo.Width, cInfo.Height)
            Else
                ResetCrop(True)
            End If
        End If
    End Sub

    Private _show_crop As Boolean
    ''' <summary>
    ''' Shows or hides the four frame lines and the move handle together. ResetCrop copies this flag
    ''' into cInfo.Enabled.
    ''' </summary>
    Public Property ShowCrop As Boolean
        Get
            Return Me._show_crop
        End Get
        Set(ByVal value As Boolean)
            Me._show_crop = value
            picTop.Visible = value
            picRight.Visible = value
            picBottom.Visible = value
            picLeft.Visible = value
            picMove.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Thickness of the frame lines in control pixels. The lines sit just outside the cropped area,
    ''' so a frame around the whole picture gives zero insets.
    ''' </summary>
    Public Property LineWidth As Integer
    ''' <summary>
    ''' Resizes picPlayer for the current video size and puts the frame back around the whole
    ''' picture, discarding any dragged crop. It raises Crop only when showInfo is True.
    ''' </summary>
    Public Sub ResetCrop(ByVal showInfo As Boolean)
        If Not cInfo Is Nothing Then
            cInfo.Enabled = Me.ShowCrop
            cInfo.OriginalWidth = VideoWidth
            cInfo.OriginalHeight = VideoHeight

            ResizeVideoAspect(Me.VideoWidth, Me.VideoHeight)
            InitLines()
            If showInfo Then ShowCropInfo()
        End If
    End Sub


    ''' <summary>
    ''' Places the four lines just outside rect. Top and bottom span the rect width plus both line
    ''' widths, while the sides span only the rect height. For rect (10,20,100,50) and LineWidth 2,
    ''' top goes to (8,18) with width 104, bottom to y 70, left to x 8 and right to x 110.
    ''' </summary>
    Private Sub InitLines(Optional ByVal rect As Rectangle = Nothing)
        ' Comparing a Rectangle with Nothing tests for the empty rectangle, so an explicitly
        ' passed empty rectangle also falls back to picPlayer's bounds.
        If rect = Nothing Then
            rect = New Rectangle(picPlayer.Location, picPlayer.Size)
        End If

        With picTop
            .Height = LineWidth
            .BackColor = Me.LineColor
            .Left = rect.Left - LineWidth
            .Top = rect.Top - LineWidth
            .Width = rect.Width + 2 * LineWidth
        End With


        With picBottom
            .Height = LineWidth
            .BackColor = Me.LineColor
            .Left = picTop.Left
            .Top = rect.Top + rect.Height
            .Width = picTop.Width
        End With

        With picLeft
            .Width = LineWidth
            .BackColor = Me.LineColor
            .Left = rect.Left - LineWidth
            .Top = rect.Top
            .Height = rect.Height
        End With
        With picRight
            .Width = LineWidth
            .BackColor = Me.LineColor
            .Left = rect.Left + rect.Width
            .Top = rect.Top
            .Height = rect.Height
        End With

        ' Centres the handle inside rect, rounding half pixels up.
        picMove.Left = Math.Ceiling(rect.Left + (rect.Width - picMove.Width) / 2)
        picMove.Top = Math.Ceiling(rect.Top + (rect.Height - picMove.Height) / 2)

        picTop.Refresh()
        picBottom.Refresh()
        picLeft.Refresh()
        picRight.Refresh()
        picMove.Refresh()
    End Sub

    ''' <summary>
    ''' Converts a crop given in source-video pixels to control coordinates. oneWidth and oneHeight
    ''' are source pixels per control pixel. For a 1920-wide video shown 960 wide, oneWidth is 2, so
    ''' left 100 becomes 50 control pixels past picPlayer.Left.
    ''' </summary>
    Private Sub InitCropInfo(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer)
        Dim oneWidth As Double = Me.VideoWidth / picPlayer.Width
        Dim oneHeight As Double = Me.VideoHeight / picPlayer.Height

        Dim H As Double = top / oneHeight
        Dim W As Double = left / oneWidth

        Dim cw As Double = width / oneWidth
        Dim ch As Double = height / oneHeight

        Dim rect As Rectangle
        With picPlayer
            Dim _left As Integer = Math.Ceiling(.Left + W)
            Dim _top As Integer = Math.Ceiling(.Top + H)
            Dim _width As Integer = Math.Ceiling(cw)
            Dim _height As Integer = Math.Ceiling(ch)
            rect = New Rectangle(_left, _top, _width, _height)
        End With


        InitLines(rect)

    End Sub


    ''' <summary>
    ''' Sizes and centres picPlayer inside PanelPlayerBG, leaving room for a line on each side. The
    ''' arguments choose the branch and give the source size for the scale factors, while the ratio
    ''' itself comes from VideoWidth and VideoHeight.
    ''' </summary>
    Public Sub ResizeVideoAspect(ByVal width As Integer, ByVal height As Integer)
        ' No video size is known yet, so nothing is scaled. This also avoids dividing by zero
        ' below.
        If width = 0 Or height = 0 Then
            Return
        End If

        Dim PanelWidth As Integer = PanelPlayerBG.Width - LineWidth * 2
        Dim PanelHeight As Integer = PanelPlayerBG.Height - LineWidth * 2

        Dim sourceWidth As Integer = width
        Dim sourceHeight As Integer = height

        ' Fits to the panel's width first for landscape and to its height first otherwise, then
        ' shrinks along the other axis if that overflows. For 1920x1080 in an 800x600 area, width
        ' 800 gives height 450, which fits.
        If KeepAspect Then
            If width > height Then
                width = PanelWidth
                height = CInt(width * VideoHeight / VideoWidth)
                If height > PanelHeight Then
                    height = PanelHeight
                    width = CInt(VideoWidth * height / VideoHeight)

                End If
            Else
                height = PanelHeight
                width = CInt(VideoWidth * height / VideoHeight)
                If width > PanelWidth Then
                    width = PanelWidth
                    height = CInt(width * VideoHeight / VideoWidth)
                End If
            End If
        Else
            width = PanelWidth
            height = PanelHeight
        End If

        With picPlayer
            ' Both dimensions are trimmed to even numbers, for example 451 becomes 450.
            If width Mod 2 <> 0 Then width -= 1
            If height Mod 2 <> 0 Then height -= 1

            .Width = width
            .Height = height
            .Top = (PanelPlayerBG.Height - .Height) / 2
            .Left = (PanelPlayerBG.Width - .Width) / 2
            ' Scale factors that ShowCropInfo uses to turn frame insets into source pixels. In the
            ' example above both are 2.4.
            cInfo.OneWidth = sourceWidth / width
            cInfo.OneHeight = sourceHeight / height
        End With


    End Sub

    ''' <summary>
    ''' Top and bottom lines get a vertical resize cursor, and the side lines a horizontal one.
    ''' </summary>
    Private Sub picLeft_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLeft.MouseEnter, picTop.MouseEnter, _
        picRight.MouseEnter, picBottom.MouseEnter

        If sender Is picBottom Or sender Is picTop Then
            CType(sender, PictureBox).Cursor = Cursors.SizeNS
        Else
            CType(sender, PictureBox).Cursor = Cursors.SizeWE
        End If
    End Sub

    ''' <summary>
    ''' True only between a mouse down and a mouse up on a frame line. The move handle is hidden for
    ''' that time.
    ''' </summary>
    Private canResize As Boolean

    Private Sub picLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLeft.MouseDown, picTop.MouseDown, _
        picRight.MouseDown, picBottom.MouseDown
        canResize = True
        picMove.Visible = False
    End Sub

    Private Sub picLeft_MouseUP(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLeft.MouseUp, picTop.MouseUp, _
        picRight.MouseUp, picBottom.MouseUp
        canResize = False
        picMove.Visible = True
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the line being dragged, so adding them to its Left or Top gives
    ''' the new position in control coordinates.
    ''' </summary>
    Private Sub picLeft_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLeft.MouseMove, picTop.MouseMove, _
        picRight.MouseMove, picBottom.MouseMove
        If canResize Then
            Dim y As Integer = e.Y
            Dim x As Integer = e.X

            If sender Is picTop Then
                With picTop
                    Dim t As Integer = .Top + y
                    ' The top line may not rise above its full-frame position, and must keep at
                    ' least MinSize.Height between its lower edge and the bottom line. With bottom
                    ' at 300, LineWidth 2 and minimum 32, t is capped at 266.
                    If t <= picPlayer.Top - LineWidth Then t = picPlayer.Top - LineWidth

                    If (picBottom.Top - t - LineWidth <= MinSize.Height) Then
                        t = picBottom.Top - LineWidth - MinSize.Height
                    End If
                    .Top = t
                End With
            End If

            If sender Is picBottom Then
                With picBottom
                    Dim t As Integer = .Top + y

                    ' The bottom line may not go below picPlayer's bottom edge, which is where it
                    ' rests for a full frame.
                    If t >= picPlayer.Top + picPlayer.Height Then t = picPlayer.Top + picPlayer.Height
                    If (t - picTop.Top - LineWidth <= MinSize.Height) Then t = picTop.Top + LineWidth + MinSize.Height
                    .Top = t
                End With
            End If

            If sender Is picLeft Then
                With picLeft
                    Dim l As Integer = .Left + x

                    If l <= picPlayer.Left - LineWidth Then l = picPlayer.Left - LineWidth

                    If (picRight.Left - l - LineWidth <= MinSize.Width) Then
                        l = picRight.Left - MinSize.Width - LineWidth
                    End If
                    .Left = l
                End With
            End If

            If sender Is picRight Then
                With picRight
                    Dim l As Integer = .Left + x

                    If l >= picPlayer.Left + picPlayer.Width Then l = picPlayer.Left + picPlayer.Width
                    If (l - picLeft.Left - LineWidth <= MinSize.Width) Then l = picLeft.Left + LineWidth + MinSize.Width
                    .Left = l
                End With
            End If

            ' Stretches the perpendicular lines to the moved one and reports the new crop.
            ChangeSize(CType(sender, PictureBox))
        End If
    End Sub
    ''' <summary>
    ''' Reconnects the frame after one line moved. Side lines start just below the top line and
    ''' reach the bottom line. Top and bottom lines run from the left line's left edge to the right
    ''' line's right edge. The handle is then recentred and the crop reported.
    ''' </summary>
    Private Sub ChangeSize(ByVal sender As PictureBox)

        If sender Is picTop Then
            picLeft.Top = picTop.Top + LineWidth
            picLeft.Height = picBottom.Top - picTop.Top - LineWidth
            picRight.Top = picLeft.Top
            picRight.Height = picLeft.Height
        End If
        If sender Is picBottom Then
            picLeft.Height = picBottom.Top - picTop.Top - LineWidth
            picRight.Height = picBottom.Top - picTop.Top - LineWidth
        End If

        If sender Is picLeft Then
            picTop.Left = picLeft.Left
            picTop.Width = picRight.Left - picLeft.Left + LineWidth
            picBottom.Left = picLeft.Left
            picBottom.Width = picRight.Left - picLeft.Left + LineWidth

        End If
        If sender Is picRight Then
            picTop.Width = picRight.Left - picLeft.Left + LineWidth
            picBottom.Width = picRight.Left - picLeft.Left + LineWidth
        End If

        picTop.Refresh()
        picBottom.Refresh()
        picLeft.Refresh()
        picRight.Refresh()

        ' Recentres the handle within the frame's inner area.
        picMove.Left = picLeft.Left + (picRight.Left - picLeft.Left + LineWidth - picMove.Width) / 2
        picMove.Top = picTop.Top + (picBottom.Top - picTop.Top + LineWidth - picMove.Height) / 2

        picMove.Refresh()

        ShowCropInfo()
    End Sub

    Private canMove As Boolean
    Private spaceLeft As Integer
    Private spaceTop As Integer
    Private spaceRight As Integer
    Private spaceBottom As Integer
    ''' <summary>
    ''' Records the gaps between the handle and each line's inner edge, so moving the handle later
    ''' shifts the frame without changing its size.
    ''' </summary>
    Private Sub picMove_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMove.MouseDown
        canMove = True
        spaceLeft = picMove.Left - picLeft.Left - LineWidth
        spaceTop = picMove.Top - picTop.Top - LineWidth

        spaceRight = picRight.Left - picMove.Left - picMove.Width
        spaceBottom = picBottom.Top - picMove.Top - picMove.Height
    End Sub

    Private Sub picMove_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMove.MouseUp
        canMove = False
    End Sub

    Private Sub picMove_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMove.MouseMove
        If canMove Then
            With picMove
                Dim minL As Integer = picPlayer.Left - LineWidth
                Dim minT As Integer = picPlayer.Top - LineWidth
                Dim maxL As Integer = picPlayer.Left + picPlayer.Width
                Dim maxT As Integer = picPlayer.Top + picPlayer.Height

                ' Centres the handle on the cursor, since e is relative to the handle.
                Dim l As Double = .Left + e.X - (picMove.Width / 2)
                Dim t As Double = .Top + e.Y - (picMove.Height / 2)

                ' Each clamp keeps the whole frame, gaps included, between the lines' full-frame
                ' positions, so the frame stops at picPlayer's edges instead of shrinking.
                If l - spaceLeft - LineWidth <= minL Then l = minL + spaceLeft + LineWidth

                If t - spaceTop - LineWidth <= minT Then t = minT + spaceTop + LineWidth

                If l + .Width + spaceRight >= maxL Then l = maxL - spaceRight - .Width

                If t + .Height + spaceBottom >= maxT Then t = maxT - spaceBottom - .Height

                .Left = l
                .Top = t

                .Refresh()

                ' Rebuilds every line from the handle position and the recorded gaps. Side-line
                ' heights are reused unchanged.
                picTop.Left = .Left - spaceLeft - LineWidth
                picTop.Top = .Top - spaceTop - LineWidth
                picTop.Width = spaceLeft + .Width + spaceRight + LineWidth * 2

                picLeft.Left = picTop.Left
                picLeft.Top = picTop.Top + LineWidth

                picRight.Top = picLeft.Top
                picRight.Left = picTop.Left + picTop.Width - LineWidth
                picRight.Height = picLeft.Height

                picBottom.Top = picLeft.Top + picLeft.Height
                picBottom.Left = picTop.Left
                picBottom.Width = picTop.Width

                picTop.Refresh()
                picBottom.Refresh()
                picLeft.Refresh()
                picRight.Refresh()

                ShowCropInfo()
            End With
        End If

    End Sub

    ''' <summary>
    ''' Copies the line geometry into cInfo, measures how far each line's inner edge sits from
    ''' picPlayer's edge, and scales that to source pixels. Values are rounded up to even numbers
    ''' before being stored and raised through Crop.
    ''' </summary>
    Private Sub ShowCropInfo()
        With cInfo
            .TopLocation = picTop.Location
            .TopSize = picTop.Size

            .RightLocation = picRight.Location
            .RightSize = picRight.Size

            .BottomLocation = picBottom.Location
            .BottomSize = picBottom.Size

            .LeftLocation = picLeft.Location
            .LeftSize = picLeft.Size

            .PlayerLocation = picPlayer.Location
            .PlayerSize = picPlayer.Size

            ' Each inset is zero when its line rests at its full-frame position, because the
            ' line's thickness is added back.
            Dim _top As Double = (picTop.Top - picPlayer.Top) + LineWidth
            Dim _right As Double = (picPlayer.Left + picPlayer.Width) - picRight.Left
            Dim _bottom As Double = picPlayer.Height + picPlayer.Top - picBottom.Top
            Dim _left As Double = (picLeft.Left + LineWidth) - picPlayer.Left

            Dim t As Double = _top * .OneHeight
            Dim r As Double = _right * .OneWidth
            Dim b As Double = _bottom * .OneHeight
            Dim l As Double = _left * .OneWidth
            Dim _txt As String = "top=" & t & ", right=" & r & ", bottom=" & b & ", left=" & l

            _top = Math.Ceiling(t)
            _right = Math.Ceiling(r)
            _bottom = Math.Ceiling(b)
            _left = Math.Ceiling(l)

            ' Odd values move up to the next even one. For example, 7 control pixels at scale 2.4
            ' gives 16.8, which becomes 17 and then 18.
            If (_top Mod 2 <> 0) Then _top += 1
            If (_right Mod 2 <> 0) Then _right += 1
            If (_bottom Mod 2 <> 0) Then _bottom += 1
            If (_left Mod 2 <> 0) Then _left += 1

            .Top = _top
            .Bottom = _bottom
            .Left = _left
            .Right = _right

            Dim infoPlayer As String = "picPlayer info=> " & picPlayer.Location.ToString & " # " & picPlayer.Size.ToString

            Dim infoReal As String = "top=" & _top & ", right=" & _right & ", bottom=" & _bottom & ", left=" & _left

            Dim bottomTopInfo As String = "Bottom Top: " & picBottom.Top & ", Max Top=" & (picPlayer.Top + picPlayer.Height)

            Dim txt As String = infoPlayer & vbCrLf & infoReal & vbCrLf & _txt & vbCrLf & .ToString & vbCrLf & bottomTopInfo
            ' The event carries the same cInfo object this control keeps changing.
            RaiseEvent Crop(cInfo)
        End With
    End Sub

    ''' <summary>
    ''' The smallest crop frame: room for the move handle, and never an empty crop.
    ''' </summary>
    Private MinSize As Size = New Size(32, 32)

    ''' <summary>
    ''' The frame lines' colour, as the designer draws them.
    ''' </summary>
    Private LineColor As Color = Color.Red

    ''' <summary>
    ''' For media with audio streams but no video, hides the crop frame, marks the media AudioOnly
    ''' and centres the icon with the file name below it. In every other case it only hides those
    ''' two controls and leaves MediaType as it was.
    ''' </summary>
    Public Sub ShowAudioInfo()
        If Not Me.MediaInfo Is Nothing Then
            With MediaInfo
                If .VideoCount = 0 And .AudioCount > 0 Then
                    ShowCrop = False

                    Me.MediaType = Mplayer.MediaFileType.AudioOnly
                    picOnlyAudio.Visible = True
                    picOnlyAudio.Left = (PanelPlayerBG.Width - picOnlyAudio.Width) / 2
                    ' Centres the combined icon, 5-pixel gap and label vertically, with the label
                    ' placed right after the gap.
                    picOnlyAudio.Top = (PanelPlayerBG.Height - picOnlyAudio.Height - lblMusicTitle.Height - 5) / 2
                    lblMusicTitle.Visible = True
                    lblMusicTitle.Text = Path.GetFileName(.General(0).CompleteName)
                    lblMusicTitle.Left = (PanelPlayerBG.Width - lblMusicTitle.Width) / 2
                    lblMusicTitle.Top = picOnlyAudio.Top + picOnlyAudio.Height + 5
                Else
                    picOnlyAudio.Visible = False
                    lblMusicTitle.Visible = False
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Any panel resize refits the picture and resets the frame to the full picture, raising Crop.
    ''' </summary>
    Private Sub PanelPlayerBG_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelPlayerBG.Resize
        ResetCrop(True)
        ShowAudioInfo()
    End Sub

    ''' <summary>
    ''' Formats played and total time as "played / total".
    ''' </summary>
    Private Function GetPlayedStrings() As String
        Return Tools.FormatTimeFromSecondsToHHMMSS(PlayedSeconds) & " / " & Tools.FormatTimeFromSecondsToHHMMSS(_duration)
    End Function

    ''' <summary>
    ''' Each tick either detects that the player exited, then stops counting, resets to zero and
    ''' marks it Stopped, or adds a second while playing. The time is raised in both cases.
    ''' </summary>
    Private Sub TimerPlay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPlay.Tick
        If Not Me.Mplayer Is Nothing Then
            With Me.Mplayer

                If .HasExited Then
                    TimerPlay.Enabled = False
                    PlayedSeconds = 0
                    .PlayStatus = Mplayer.MediaStatus.Stopped
                Else
                    If (.PlayStatus = Mplayer.MediaStatus.Playing) Then
                        PlayedSeconds += 1
                    End If
                End If
                RaiseEvent ShowPlayedTime(Me, PlayedSeconds, GetPlayedStrings)

            End With
        End If

    End Sub


End Class
