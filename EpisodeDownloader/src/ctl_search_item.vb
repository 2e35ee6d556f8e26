' A selectable row for one search result that shows a title, publish date, duration and thumbnail,
' and lets the user queue or play the item. Hover and selection share one set of colours:
' `MouseEntered`, `Selected`/`Checked` and the embedded checkbox all funnel into
' `_CheckedStatusChanged` or the `MouseEntered` setter to repaint and show or hide the play and
' download buttons. A thumbnail given only as a URL is fetched on a worker thread by `LoadPic`,
' read from a disk cache when possible, and handed back to the UI thread through `BeginInvoke` and
' `Do_Something`. Clicking the picture or the download button queues the URL in the main form's
' download panel and flags the row as downloading; the play button opens a player window.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Text
Public Class ctl_search_item

    ''' <summary>
    ''' The control's own `BackColor` and `Panel_BG` are coloured separately in every state, so each
    ''' state change below sets both.
    ''' </summary>
    Dim Color_MouseHover_BG As Color = Color.FromArgb(50, 50, 50)
    Dim Color_MouseHover_Line As Color = Color.FromArgb(24, 24, 24)
    Dim Color_MouseLeave As Color = Color.FromArgb(39, 39, 39)
    Dim Color_Selected As Color = Color.FromArgb(68, 68, 68)
    Dim Color_Selected_BG As Color = Color.FromArgb(50, 50, 50)

    ''' <summary>
    ''' `SelectedChanged` is raised by the `Selected` setter, and by `_CheckedStatusChanged` only on
    ''' the deselect path, so selecting through `Checked` or the checkbox raises nothing.
    ''' </summary>
    Public Event SelectedChanged(ByVal sender As ctl_search_item, ByVal selected As Boolean)
    Public Event MyMouseEnter(ByVal sender As ctl_search_item)
    Public Event MyMouseDown(ByVal sender As ctl_search_item)
    Public Event MyMouseLeave(ByVal sender As ctl_search_item)

    '實例 
    Public Property URL As String = ""
    Public Property Title As String = App.Name
    Public Property Pubdate As String = ""
    Public Property Image As Image = Nothing
    Public Property ImageUrl As String = ""
    Public Property ImageFile As String = ""
    Public Property ShowInfo As Shows.Show = Nothing
    Public Property SearchType As SearchType = SearchType.Video
    Dim _status As SearchStatus = SearchStatus.Normal

    Public Property YouTubeEntry As GarvoVia.SearchInfo.VideoEntry = Nothing

    ''' <summary>
    ''' Invoked with `BeginInvoke` from the worker thread in `LoadPic`, so `Do_Something` always
    ''' runs on the UI thread that owns `Pic`.
    ''' </summary>
    Private DoSomething As delegateDoSomething = New delegateDoSomething(AddressOf Do_Something)
    Private Delegate Sub delegateDoSomething(ByVal ActionType As String, ByVal Args As Object)

    ''' <summary>
    ''' For "load_image", shows the already-downloaded `Image` and persists it: to the show's own
    ''' image file if that file is missing, otherwise to the search cache under the Base64 form of
    ''' `ImageUrl`, the same path `LoadPic` checks before downloading.
    ''' </summary>
    Private Sub Do_Something(ByVal ActionType As String, ByVal Args As Object)
        Select Case ActionType
            Case "load_image"
                Me.Pic.Image = Image
                If Me.ShowInfo IsNot Nothing Then
                    If Not File.Exists(Me.ShowInfo.ImageFile) Then
                        Me.Image.Save(Me.ShowInfo.ImageFile)
                    End If
                Else
                    Me.Image.Save(Path.Combine(Config.dirCacheSearchVideoImage, Tools.Base64.Encoder(Me.ImageUrl)))
                End If
        End Select
    End Sub

    Public Property ShowCheckbox As Boolean = False
    Private _Selected As Boolean = False
    Private _MouseEntered As Boolean = False

    ''' <summary>
    ''' Repaints from `_Selected` and `MouseEntered`: a deselected row the mouse is still over keeps
    ''' the selected colours and buttons, and only a deselected, un-hovered row falls back to the
    ''' idle colour with buttons hidden. The checkbox is visible only while selected.
    ''' </summary>
    Private Sub _CheckedStatusChanged()

        Me.ck.Visible = _Selected
        Me.ck.Checked = _Selected

        If _Selected Then
            Me.BackColor = Color_Selected
            Me.Panel_BG.BackColor = Color_Selected_BG
            Me.ShowPlayAndDownloadButton()
        Else
            If Me.MouseEntered Then
                Me.BackColor = Color_Selected
                Me.Panel_BG.BackColor = Color_Selected_BG
                Me.ShowPlayAndDownloadButton()
            Else
                Me.BackColor = Color_MouseLeave
                Me.Panel_BG.BackColor = Color_MouseLeave
                Me.HidePlayAndDownloadButton()
            End If

            RaiseEvent SelectedChanged(Me, _Selected)
        End If
    End Sub

    ''' <summary>
    ''' Assigning `False` here also reaches the `RaiseEvent` inside `_CheckedStatusChanged`, so
    ''' listeners are notified from both places.
    ''' </summary>
    Public Property Selected As Boolean
        Get
            Return _Selected
        End Get
        Set(ByVal value As Boolean)
            _Selected = value
            _CheckedStatusChanged()

            RaiseEvent SelectedChanged(Me, _Selected)
        End Set
    End Property

    ''' <summary>
    ''' Same backing field as `Selected`, but it raises `SelectedChanged` only when unchecking, via
    ''' `_CheckedStatusChanged`.
    ''' </summary>
    Public Property Checked As Boolean
        Get
            Return _Selected
        End Get
        Set(ByVal value As Boolean)
            _Selected = value
            _CheckedStatusChanged()
        End Set
    End Property

    ''' <summary>
    ''' While selected, hover leaves colours and buttons alone. `MyMouseEnter` fires on every enter,
    ''' but `MyMouseLeave` fires only for unselected rows.
    ''' </summary>
    Public Property MouseEntered As Boolean
        Get
            Return _MouseEntered
        End Get
        Set(ByVal value As Boolean)
            _MouseEntered = value

            If _MouseEntered Then
                If Me.Selected = False Then
                    Me.BackColor = Color_MouseHover_Line
                    Me.Panel_BG.BackColor = Color_MouseHover_BG
                    Me.ShowPlayAndDownloadButton()
                End If
                RaiseEvent MyMouseEnter(Me)
            Else
                If Me.Selected = False Then
                    Me.BackColor = Color_MouseLeave
                    Me.Panel_BG.BackColor = Color_MouseLeave
                    Me.HidePlayAndDownloadButton()
                    RaiseEvent MyMouseLeave(Me)
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' The label is shown once a non-blank value is set and is never hidden again by this setter. A
    ''' `Nothing` value throws at `Trim`.
    ''' </summary>
    Public Property Duration As String
        Get
            Return Me.lblDuration.Text
        End Get
        Set(ByVal value As String)
            With Me.lblDuration
                .Text = value.Trim
                If .Text <> "" Then
                    .Visible = True
                End If
            End With
        End Set
    End Property

    ''' <summary>
    ''' With an image already in hand, the picture is set at once and `LoadImageFromURL` is not
    ''' needed. `Title` keeps the raw text, while the label gets the trimmed text.
    ''' </summary>
    Public Sub New(ByVal _url As String, ByVal _title As String, ByVal _image As Image, Optional ByVal _pubdate As String = "")

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Me.URL = _url
        Me.Title = _title
        Me.Image = _image
        Me.Pubdate = _pubdate

        Me.lblTitle.Text = _title.Trim
        Me.lblPubDate.Text = _pubdate.Trim
        Me.Pic.Image = _image
    End Sub

    ''' <summary>
    ''' Only the thumbnail URL is stored here, so `Pic` stays empty until `LoadImageFromURL` is
    ''' called.
    ''' </summary>
    Public Sub New(ByVal _url As String, ByVal _title As String, ByVal _image_url As String, Optional ByVal _pubdate As String = "")

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        Me.URL = _url
        Me.Title = _title
        Me.ImageUrl = _image_url
        Me.Pubdate = _pubdate

        Me.lblTitle.Text = _title.Trim
        Me.lblPubDate.Text = _pubdate.Trim
    End Sub

    ''' <summary>
    ''' Tooltips are built once at load, so `YouTubeEntry` must be assigned before the control is
    ''' loaded for the title tooltip to appear.
    ''' </summary>
    Private Sub ItemSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PicStatus.Visible = False
        Me.BackColor = Color_MouseLeave
        Me.Panel_BG.BackColor = Color_MouseLeave
        SetToolTips()
        HidePlayAndDownloadButton()
    End Sub

    ''' <summary>
    ''' Builds a tooltip only when the entry carries statistics. Each optional line is appended only
    ''' when its field is non-empty, and a new tooltip object is created on every call.
    ''' </summary>
    Public Sub SetToolTips()
        Dim text As String = ""
        Dim content As New StringBuilder
        If Me.YouTubeEntry IsNot Nothing Then
            With Me.YouTubeEntry
                If .Statistics IsNot Nothing Then
                    content.Append(.Title & vbCrLf & vbCrLf)

                    ' Description wrap width is the title length, but never less than 100. For
                    ' example, a 60-character title wraps at 100, and a 140-character title wraps
                    ' at 140.
                    Dim len As Integer = .Title.Length
                    If len < 100 Then
                        len = 100
                    End If

                    'Description
                    If .Description <> "" Then
                        content.Append("------------------------------------------------------------------------------" & vbCrLf)
                        content.Append(Tools.LongTextAutoNewLine(.Description, len) & vbCrLf)
                        content.Append("------------------------------------------------------------------------------" & vbCrLf & vbCrLf)
                    End If

                    content.Append("Duration: " & .Duration & vbCrLf)
                    content.Append("Pubdate: " & .Pubdate.ToString & vbCrLf)

                    If .Category <> "" Then
                        content.Append("Category: " & .Category & vbCrLf)
                    End If

                    If .Statistics.viewCount <> "" Then
                        content.Append("Total views: " & .Statistics.viewCount & ", Favorites: " & .Statistics.favoriteCount & vbCrLf)
                    End If

                    If .Statistics.numLikes <> "" Then
                        content.Append("Likes: " & .Statistics.numLikes & ", Dislikes: " & .Statistics.numDislikes & vbCrLf)
                    End If

                    If .Statistics.rating_numRaters <> "" Then
                        content.Append("Ratings: " & .Statistics.rating_numRaters & ", Average: " & .Statistics.rating_average & vbCrLf)
                    End If

                    text = content.ToString.Trim
                    If text <> "" Then
                        Dim toolTip1 As CustomToolTip.CustomizedToolTip = New CustomToolTip.CustomizedToolTip()
                        With toolTip1
                            .BackColor = Color.Black
                            .BorderColor = Color.Gray
                            .ForeColor = Color.White

                            .InitialDelay = 100

                            .ShowAlways = True
                            .AutoSize = True
                            .SetToolTip(Me.lblTitle, text) '與Label控制項關聯
                        End With
                    End If
                End If
            End With
        End If
    End Sub


    ''' <summary>
    ''' Only URLs starting with "http" in any letter case, which includes https, are fetched. The
    ''' download runs on a new thread so the UI is not blocked, and failures to start it are
    ''' swallowed.
    ''' </summary>
    Public Sub LoadImageFromURL()
        Try
            If ImageUrl <> "" And ImageUrl.ToLower.StartsWith("http") Then
                Dim worker As New Threading.Thread(AddressOf LoadPic)
                worker.Start()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The cache is consulted only for plain search results; rows with
    ''' `ShowInfo` always download. `BeginInvoke` needs the control's window handle to exist,
    ''' otherwise the exception is logged and no image appears.
    ''' </summary>
    Private Sub LoadPic()
        Try
            If Me.ShowInfo Is Nothing Then
                If Me.ImageUrl <> "" Then
                    Dim cacheFile As String = Path.Combine(Config.dirCacheSearchVideoImage, Tools.Base64.Encoder(Me.ImageUrl))
                    If File.Exists(cacheFile) Then
                        Me.Image = Tools.GetImageFromFile(cacheFile)
                        Me.BeginInvoke(Me.DoSomething, "load_image", Nothing)
                        Exit Sub
                    End If
                End If
            End If

            Me.Image = Tools.GetImageFromUrl(Me.ImageUrl)
            If Not Me.Image Is Nothing Then
                Me.BeginInvoke(Me.DoSomething, "load_image", Nothing)
            End If
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub


    ''' <summary>
    ''' Only `Normal` and `Download` change the status icon; any other value leaves its visibility
    ''' as it was.
    ''' </summary>
    Public Property Status As SearchStatus
        Get
            Return _status
        End Get
        Set(value As SearchStatus)
            _status = value
            Select Case _status
                Case SearchStatus.Normal
                    Me.PicStatus.Visible = False
                Case SearchStatus.Download
                    Me.PicStatus.Visible = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Episode-type rows never show these buttons; only `SearchType.Video` does.
    ''' </summary>
    Sub ShowPlayAndDownloadButton()
        If SearchType = EpisodeDownloader.SearchType.Video Then
            btnSearchDownload.Visible = True
            btnSearchPlay.Visible = True
        End If
    End Sub

    Sub HidePlayAndDownloadButton()
        btnSearchDownload.Visible = False
        btnSearchPlay.Visible = False
    End Sub

    ''' <summary>
    ''' Pressing anywhere on the row, children included, selects it. A click never deselects; that
    ''' happens through the checkbox or the `Selected` property.
    ''' </summary>
    Private Sub ItemSearch_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown, Pic.MouseDown, Panel_Image_BG_Gray.MouseDown, Panel_Image_BG_Black.MouseDown, Panel_BG.MouseDown, lblTitle.MouseDown, PicStatus.MouseDown, lblPubDate.MouseDown, lblDuration.MouseDown, ck.MouseDown, btnSearchDownload.MouseDown, btnSearchPlay.MouseDown
        Me.Selected = True
    End Sub

    ''' <summary>
    ''' The checkbox reports hover through its custom `MyMouseEnter` event rather than `MouseEnter`.
    ''' Hovering a button also swaps in its highlighted image.
    ''' </summary>
    Private Sub ItemSearch_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter, Pic.MouseEnter, Panel_Image_BG_Gray.MouseEnter, Panel_Image_BG_Black.MouseEnter, Panel_BG.MouseEnter, lblTitle.MouseEnter, PicStatus.MouseEnter, lblPubDate.MouseEnter, lblDuration.MouseEnter, ck.MyMouseEnter, btnSearchDownload.MouseEnter, btnSearchPlay.MouseEnter
        Me.MouseEntered = True
        If sender Is Me.btnSearchDownload Then
            Me.btnSearchDownload.Image = Global.EpisodeDownloader.My.Resources.search_download_enter
        End If
        If sender Is Me.btnSearchPlay Then
            Me.btnSearchPlay.Image = Global.EpisodeDownloader.My.Resources.search_play_enter
        End If
    End Sub

    ''' <summary>
    ''' Only the button images are restored here; `MouseEntered` is left `True`, so the hover
    ''' colours stay until something else sets it `False`.
    ''' </summary>
    Private Sub ItemSearch_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave, Pic.MouseLeave, Panel_Image_BG_Gray.MouseLeave, Panel_Image_BG_Black.MouseLeave, Panel_BG.MouseLeave, lblTitle.MouseLeave, PicStatus.MouseLeave, lblPubDate.MouseLeave, lblDuration.MouseLeave, ck.MyMouseLeave, btnSearchDownload.MouseLeave, btnSearchPlay.MouseLeave
        If sender Is Me.btnSearchDownload Then
            Me.btnSearchDownload.Image = Global.EpisodeDownloader.My.Resources.search_download_normal
        End If
        If sender Is Me.btnSearchPlay Then
            Me.btnSearchPlay.Image = Global.EpisodeDownloader.My.Resources.search_play_normal
        End If
    End Sub

    ''' <summary>
    ''' Without `ShowInfo` this mirrors the download button, and a URL already queued is rejected
    ''' with a message that substitutes the title for the [#Title#] marker. With `ShowInfo` the
    ''' picture opens the show's episode list instead.
    ''' </summary>
    Private Sub Pic_Click(sender As Object, e As EventArgs) Handles Pic.Click
        Try
            With frmMain.PanelDownload1
                If Me.ShowInfo Is Nothing Then
                    If .IsExistURL(Me.URL) Then
                        Tools.MsgBox.Show(Lang.commDuplicateDownload.Replace("[#Title#]", Title), MsgboxType.Critical, False, False)
                        Exit Sub
                    End If

                    If .AddToDownload(DownloadType.URL, Me.URL, Me.Title, Me.Image, , , , Me.ImageUrl) Then
                        Me.Status = SearchStatus.Download

                        ' The tip is gated on the search flag even for episode rows, but its
                        ' "don't show again" answer is written to the episode flag when
                        ' `SearchType` is `Episode`.
                        If Config.DownloadShowTipsSearch Then
                            Dim pos As Point = Me.PointToScreen(Me.PicStatus.Location)

                            Dim f As New frmAdd2DownloadSuccess
                            With f
                                ' Places the tip so its bottom-right corner lands near the status
                                ' icon. For example, with the icon at screen point (500, 300) and
                                ' a 200×80 tip, `Left` is 500 − 200 + 38 = 338 and `Top` is 300 −
                                ' 80 + 10 = 230.
                                .Left = pos.X - .Width + 38
                                .Top = pos.Y - .Height + 10
                                .Orientation = Orientation.Bottom
                                .Owner = frmMain
                                .ShowDialog()


                                If Me.SearchType = SearchType.Episode Then
                                    Config.DownloadShowTipsEpisode = Not .isChecked
                                Else
                                    Config.DownloadShowTipsSearch = Not .isChecked
                                End If
                                .Dispose()

                            End With
                        End If
                    End If
                Else
                    Dim f As New frmEpisodeLists(Me.ShowInfo)
                    f.ShowDialog()
                End If
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the row in step with the user toggling the checkbox; it goes through
    ''' `_CheckedStatusChanged` directly, so no event is raised when checking.
    ''' </summary>
    Private Sub ck_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As EventArgs) Handles ck.CheckedChanged
        _Selected = ck.Checked()
        _CheckedStatusChanged()
    End Sub

    Private Sub btnSearchDownload_Click(sender As Object, e As EventArgs) Handles btnSearchDownload.Click
        Try
            With frmMain.PanelDownload1
                ' Duplicate URLs are refused before queueing, so the same link is never added
                ' twice from this button.
                If .IsExistURL(Me.URL) Then
                    Tools.MsgBox.Show(Lang.commDuplicateDownload.Replace("[#Title#]", Title), MsgboxType.Critical, False, False)
                    Exit Sub
                End If

                If .AddToDownload(DownloadType.URL, Me.URL, Me.Title, Me.Image, , , , Me.ImageUrl) Then
                    Me.Status = SearchStatus.Download

                    If Config.DownloadShowTipsSearch Then
                        Dim pos As Point = Me.PointToScreen(Me.PicStatus.Location)
                        Dim f As New frmAdd2DownloadSuccess
                        With f
                            .Left = pos.X - .Width + 38
                            .Top = pos.Y - .Height + 10
                            .Orientation = Orientation.Bottom
                            .Owner = frmMain
                            .ShowDialog()
                            ' A ticked box in the tip window turns later tips off.
                            Config.DownloadShowTipsSearch = Not .isChecked
                            .Dispose()
                        End With
                    End If
                End If
            End With
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Sub

    Private Sub btnSearchPlay_Click(sender As Object, e As EventArgs) Handles btnSearchPlay.Click
        Dim f As New frmYouTubePlayer
        With f
            ' Rows created without a feed entry get a minimal one built from the URL, and it is
            ' stored back on the row so later clicks reuse it.
            If Me.YouTubeEntry Is Nothing Then
                Me.YouTubeEntry = New GarvoVia.SearchInfo.VideoEntry()
                With Me.YouTubeEntry
                    ' Takes the `v=` parameter. For example, "watch?v=ab_1-X&t=5" matches
                    ' "v=ab_1-X" and yields ID "ab_1-X"; the character class stops at "&".
                    .VideoID = regGet(Me.URL, "v=[\w\d\-_]+").Replace("v=", "").Trim
                    .Title = Me.Title
                    .RelatedURL = "http://gdata.youtube.com/feeds/api/videos/" & .VideoID & "/related?v=2"
                End With
            End If
            .CurrentYouTubeEntry = Me.YouTubeEntry
            .Owner = frmMain
            ' Centres the player over the main window. For example, main `Left` 100 and `Width`
            ' 800 with a 400-wide player gives 100 + 200 = 300. It is shown modeless, unlike the
            ' other dialogs here.
            .Left = frmMain.Left + (frmMain.Width - .Width) / 2
            .Top = frmMain.Top + (frmMain.Height - .Height) / 2
            .Show()
        End With
    End Sub
End Class
