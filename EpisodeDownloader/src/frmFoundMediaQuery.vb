''' <summary>
''' A dialog that shows a detected media item's title, type and size, lets the user edit the title,
''' and on confirmation passes the stored URL, cookie, referer and agent to the main window's
''' download panel. The constructor fills the fields and display labels, and Load localizes and lays
''' out the controls. A single timer fades the window in after it is shown and out before it closes.
''' Opacity_Action tells the tick handler which direction to move.
''' </summary>
Public Class frmFoundMediaQuery
    Private _size As String = ""
    Private _url As String = ""
    Private _cookie As String = ""
    Private _referer As String = ""
    Private _agent As String = ""
    Private _content_type As String = ""
    Property Title As String = ""

    Private Opacity_Action As OpacityAction = OpacityAction.Loading
    Public Sub New(ByVal URL As String, ByVal Size As String, ByVal ContentType As String, ByVal Cookie As String, ByVal Referer As String, ByVal Agent As String, Optional ByVal RtmpTitle As String = "")
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If IsNumeric(Size) Then _size = FormatSizeFromByte(Size, 2) Else _size = "Unknown"
        _url = URL
        _cookie = Cookie
        _referer = Referer
        _agent = Agent
        _content_type = ContentType

        If _content_type <> "Real-Time Messaging Protocol" Then
            Dim uri As New Uri(URL)
            _Title = RemoveInvalidChars(uri.Segments(uri.Segments.Length - 1))
        Else
            _Title = RtmpTitle
        End If

        txtTitle.Content = _Title
        txtType.Content = ContentType
        txtSize.Content = _size
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub
    ''' <summary>
    ''' The first close request is cancelled while opacity is above one step, which lets the timer
    ''' fade the window out. The timer's own Close call runs this handler again, and once opacity is
    ''' at or below one step the close goes through.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        If Me.Opacity > OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub
    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim newOpacity As Double = Opacity + OpacityStep
                ' The fade-in stops one step short: the step that would reach or pass OpacityMax
                ' is never applied.
                If newOpacity >= OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Opacity = newOpacity
                End If
            Case OpacityAction.Closing
                Opacity = Opacity - OpacityStep
                If Opacity <= OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToDownload.MyClick
        Try
            ' If the edited title is empty after invalid characters are removed, it is replaced
            ' with a time-based name.
            Dim theName = RemoveInvalidChars(txtTitle.Content)
            If theName = "" Then
                theName = GetAutoNameFromTime(False)
            End If
            Me.Title = theName
            ' RTMP items are not queued here. The dialog only closes, with Title still set on the
            ' public property.
            If _content_type <> "Real-Time Messaging Protocol" Then
                ''下载
                Me.Hide()
                frmMain.ChangeTab(CurrentTab.Download)
                frmMain.PanelDownload1.AddToDownload(DownloadType.Record, _url, theName, Nothing, _cookie, _referer, _agent, "")
            End If
            Me.Close()
        Catch ex As Exception
            ' An exception is logged rather than shown, and Close is skipped, so the dialog stays
            ' open, though it may already be hidden.
            Tools.log(ex.ToString, True)
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.MyClick
        Me.Close()
    End Sub
    Private Sub frmFoundMediaQuery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.logo

        Me.Text = Lang.downloadFoundMediaFile
        MyForm1.Title = Lang.downloadFoundMediaFile

        lblFoundMediaFile.Text = Lang.downloadFoundMediaFile & "..."

        cbDonotShow.Title = Lang.commDontShowAgain

        btnAddToDownload.Title = Lang.btnAddToDownload
        btnCancel.Title = Lang.btnCancel


        lblTitle.Text = Lang.commTitle & MaoHao
        lblSize.Text = Lang.commSize & MaoHao
        lblType.Text = Lang.commType & MaoHao

        lblChangeTitle.Text = "( " & Lang.downloadChangeTitle & " )"

        Lang.Layout.Align2RightWindow(MyForm1, btnCancel, btnAddToDownload, Nothing, Nothing, Nothing)

        ' The value column starts 5 pixels past the widest of the three labels. All three value
        ' fields share the title field's left edge and width, which ends 10 pixels before the
        ' change-title hint pinned near the right edge of MyForm1.
        Dim maxWidth As Integer = Math.Max(lblTitle.Width, lblSize.Width)
        maxWidth = Math.Max(maxWidth, lblType.Width)

        lblChangeTitle.Left = MyForm1.Left + MyForm1.Width - lblChangeTitle.Width - 5

        txtTitle.Left = lblTitle.Left + maxWidth + 5
        txtTitle.Width = lblChangeTitle.Left - txtTitle.Left - 10
        txtSize.Left = txtTitle.Left
        txtSize.Width = txtTitle.Width
        txtType.Left = txtTitle.Left
        txtType.Width = txtTitle.Width
    End Sub

    Private Sub cbDonotShow_CheckedChanged(ByVal send As EpisodeDownloader.ctl_checkbox, ByVal e As System.EventArgs) Handles cbDonotShow.CheckedChanged
        Config.RecordShowMediaFoundNotice = Not cbDonotShow(True)
    End Sub
End Class
