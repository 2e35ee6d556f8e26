Imports EpisodeDownloader.Zenvitor

''' <summary>
''' One row in a list of live TV channels: it shows a channel's title and language, keeps a selected
''' state, and on request saves the stream to a file with rtmpdump while a player window shows the
''' output.
''' </summary>
Public Class ctl_tv_item

    Public Event Mouse_Enter(ByVal sender As ctl_tv_item)
    Public Event Mouse_Leave(ByVal sender As ctl_tv_item)
    ''' <summary>
    ''' Raised synchronously, so a handler must set AddedToDownloadSuccessfully before returning;
    ''' btnDownload_Click reads it on the very next line.
    ''' </summary>
    Public Event AddToDownload(ByVal sender As ctl_tv_item)
    Public Event Preview(ByVal sender As ctl_tv_item)
    ''' <summary>
    ''' Raised only with True, and again each time Checked is set True, even if the row was already
    ''' selected; deselecting raises nothing.
    ''' </summary>
    Public Event SelectedChanged(ByVal selected As Boolean, ByVal sender As ctl_tv_item)

    Public Property TVInfo As LiveTVInfo = Nothing

    ''' <summary>
    ''' Hover paints the outer control darker (24) than the inner panel (50), which leaves a thin
    ''' dark border around the panel.
    ''' </summary>
    Private Color_MouseHover_BG As Color = Color.FromArgb(50, 50, 50)
    Private Color_MouseHover_Line As Color = Color.FromArgb(24, 24, 24)

    Private Color_MouseLeave As Color = Color.FromArgb(39, 39, 39)

    ''' <summary>
    ''' Selected reverses that contrast, with the outer area lighter (68) than the panel (50).
    ''' </summary>
    Private Color_Selected As Color = Color.FromArgb(68, 68, 68)
    Private Color_Selected_BG As Color = Color.FromArgb(50, 50, 50)
    Public Property AddedToDownloadSuccessfully As Boolean = False  'used to detect add successfully

    ''' <summary>
    ''' LiveTVInfo must not be Nothing, because its title and language are read at once.
    ''' </summary>
    Sub New(LiveTVInfo As LiveTVInfo)
        InitializeComponent()
        TVInfo = LiveTVInfo

        lblTitle.Text = TVInfo.title
        lblLanguage.Text = TVInfo.language
    End Sub

    Public Sub HidePlayDownloadButtons()
        btnDownload.Visible = False
        btnPlay.Visible = False
    End Sub
    Public Sub ShowPlayDownloadButtons()
        btnDownload.Visible = True
        btnPlay.Visible = True
    End Sub

    Private _checked As Boolean = False 'Selected
    ''' <summary>
    ''' Setting this drives all row styling: True shows the play and download buttons and uses the
    ''' selected colours, and False hides the buttons and restores the idle colour.
    ''' </summary>
    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            _checked = value
            If _checked = True Then
                Me.BackColor = Color_Selected
                Panel_BG.BackColor = Color_Selected_BG

                ShowPlayDownloadButtons()
                RaiseEvent SelectedChanged(True, Me) 'change selected index

            Else
                HidePlayDownloadButtons()
                Me.BackColor = Color_MouseLeave
                Panel_BG.BackColor = Color_MouseLeave
            End If
        End Set
    End Property


    Private Sub ctl_tv_item_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Puts every row into the unselected look and hides its buttons when it first loads.
        Checked = False
    End Sub

    ''' <summary>
    ''' The buttons are included, so pressing Play or Download also selects the row before the Click
    ''' handler runs.
    ''' </summary>
    Private Sub ItemDownload_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown, Panel_BG.MouseDown, lblTitle.MouseDown, lblLanguage.MouseDown, btnDownload.MouseDown, btnPlay.MouseDown
        Checked = True
    End Sub

    Private Sub ItemSearch_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter, Panel_BG.MouseEnter, lblTitle.MouseEnter, lblLanguage.MouseEnter, btnPlay.MouseEnter, btnDownload.MouseEnter 'mouse hover
        ' Hover is ignored while the row is selected, so that the selected colours stay in place.
        If Checked = True Then Exit Sub
        Me.BackColor = Color_MouseHover_Line
        Panel_BG.BackColor = Color_MouseHover_BG
    End Sub

    Private Sub ItemSearch_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave, Panel_BG.MouseLeave, lblTitle.MouseLeave, lblLanguage.MouseLeave, btnPlay.MouseLeave, btnDownload.MouseLeave
        If Checked = True Then Exit Sub
        Me.BackColor = Color_MouseLeave
        Panel_BG.BackColor = Color_MouseLeave
    End Sub

    ''' <summary>
    ''' Only the "18+" language asks for confirmation, and only an OK result allows the action. The
    ''' dialog is placed against the pressed button. For example, a screen X of 500 and a dialog
    ''' width of 300 give Left = 233, so the dialog's right edge lands at 533.
    ''' </summary>
    Private Function CanDownloadOrPlay(sender As Control) As Boolean
        Dim result As Boolean = False
        If TVInfo.language = "18+" Then
            Dim infoPoint As Point = MyBase.PointToScreen(sender.Location)
            Dim frm As New frmAdultSection()
            With frm
                .Left = infoPoint.X - .Width + 33
                .Top = infoPoint.Y + 5
                .Owner = frmMain
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    result = True
                Else
                    result = False
                End If
            End With
            frm.Dispose()
        Else
            result = True
        End If
        Return result
    End Function

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        'add to download here
        If CanDownloadOrPlay(btnDownload) = False Then Exit Sub
        RaiseEvent AddToDownload(Me)

        ' When the flag is set, the tip opens just above the button, at Top = Y - Height + 8.
        If AddedToDownloadSuccessfully = True Then 'show Add2Download success dialog
            If Config.DownloadShowTipsLiveTv = False Then Exit Sub

            Dim infoPoint As Point = MyBase.PointToScreen(btnDownload.Location)
            Dim frm As New frmAdd2DownloadSuccess
            With frm
                .Left = infoPoint.X - .Width + 33
                .Top = infoPoint.Y - .Height + 8
                .Owner = frmMain
                .ShowDialog()

                ' Ticking the dialog's check box turns these tips off for later downloads.
                Config.DownloadShowTipsLiveTv = Not .isChecked
                .Dispose()
            End With
        End If
    End Sub

    ''' <summary>
    ''' These fields are shared by btnPlay_Click, PlayerClosing and OutputDataHandler, so each row
    ''' runs at most one preview at a time.
    ''' </summary>
    Dim preview_rtmp_process As Process = Nothing
    Dim outputFullName As String = ""
    Dim player As frmFullPlayer = Nothing
    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        If CanDownloadOrPlay(btnPlay) = False Then Exit Sub
        ''''''''''''''''''''''''''''''preview
        outputFullName = IO.Path.Combine(Tools.CheckFolderPath(Config.DownloadPath), String.Format("{0}-{1}.flv", Tools.RemoveInvalidChars(TVInfo.title), Tools.GetAutoNameFromTime(False)))

        ' The fields are link, swfUrl, advanced, pageUrl, the optional " -y playPath", and the
        ' quoted output file.
        Dim rtmp_dump_command As String = "-r {0} -W {1} {2} -p {3} {4} -o ""{5}"""
        Dim rtmp_dump_dll As String = Application.StartupPath + "\" + Func.RTMPDump

        Dim playpath As String = TVInfo.playPath
        ' An empty playPath leaves its format slot blank, so no -y switch is passed.
        If playpath <> "" Then playpath = " -y " + playpath

        Dim rtmp_dump_argument As String = String.Format(rtmp_dump_command, TVInfo.link, TVInfo.swfUrl, TVInfo.advanced, TVInfo.pageUrl, playpath, outputFullName)

        Tools.log(rtmp_dump_dll, True)
        Tools.log(rtmp_dump_argument, True)

        ' Closing the old player raises PlayerClosing, which kills the old rtmpdump process. That
        ' has to happen before the process object is disposed and replaced below.
        If Not player Is Nothing Then
            player.Close()
            player = Nothing
        End If

        If Not preview_rtmp_process Is Nothing Then preview_rtmp_process.Dispose()
        preview_rtmp_process = New Process()
        With preview_rtmp_process.StartInfo
            .FileName = rtmp_dump_dll
            .UseShellExecute = False
            .RedirectStandardOutput = True
            .RedirectStandardError = True
            .CreateNoWindow = True
            .Arguments = rtmp_dump_argument
            .WorkingDirectory = Application.StartupPath
        End With

        ' Stdout and stderr both go to the same handler. The asynchronous reads can only begin
        ' after Start.
        With preview_rtmp_process
            AddHandler .OutputDataReceived, AddressOf OutputDataHandler
            AddHandler .ErrorDataReceived, AddressOf OutputDataHandler
            .Start()
            .BeginOutputReadLine()
            .BeginErrorReadLine()
        End With

        player = New frmFullPlayer
        With player
            AddHandler .FormClosing, AddressOf PlayerClosing
            ' The player gets the path of the file rtmpdump is writing, not the stream link.
            .Init(outputFullName, True, TVInfo.title)
            .Owner = frmMain
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Clearing player first stops OutputDataHandler from forwarding lines to a form that is
    ''' closing.
    ''' </summary>
    Private Sub PlayerClosing()
        player = Nothing

        'check stop preview rtmp process
        If Not preview_rtmp_process Is Nothing Then
            If preview_rtmp_process.HasExited = False Then
                preview_rtmp_process.Kill()
            End If
        End If
    End Sub
    ''' <summary>
    ''' receive output from rtmp dump dll and redirect to frmFullPlayer
    ''' </summary>
    Private Sub OutputDataHandler(sendingProcess As Object, outLine As DataReceivedEventArgs)
        If Not String.IsNullOrEmpty(outLine.Data) Then
            Dim data = outLine.Data.ToString().Trim().ToLower()
            If data <> "" Then
                ' This handler runs off the UI thread, so player is copied to a local.
                ' PlayerClosing may set the field to Nothing between the check and the call.
                Dim currentPlayer As frmFullPlayer = player
                If Not currentPlayer Is Nothing AndAlso Not currentPlayer.IsDisposed Then
                    currentPlayer.ReceiveRTMPOutput(data)
                End If
            End If
        End If
    End Sub
End Class
