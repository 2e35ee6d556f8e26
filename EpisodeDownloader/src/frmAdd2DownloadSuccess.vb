''' <summary>
''' Shows a notice after something is added to the download list, with a "don't show again" checkbox
''' exposed through isChecked and trimmed text through Content. The form fades in and out through a
''' single timer: Shown starts a fade-in, and FormClosing cancels the close and starts a fade-out.
''' The timer calls Close again once opacity is low enough, and that second close is allowed. While
''' the form is open, the window shadow on frmMain is removed, and it is put back on closing.
''' </summary>
Public Class frmAdd2DownloadSuccess
    '➤➤ Property
    Private _Orientation As Orientation = Orientation.Top
    Private Opacity_Action As OpacityAction = OpacityAction.Loading


    Public Property Orientation() As Orientation
        Get
            Return _Orientation
        End Get
        Set(ByVal value As Orientation)
            _Orientation = value
            ' Only Top (35) and Bottom (5) move p; any other value leaves p.Top as it was.
            Select Case _Orientation
                Case Orientation.Top
                    p.Top = 35
                Case Orientation.Bottom
                    p.Top = 5
            End Select
        End Set
    End Property

    Public ReadOnly Property isChecked() As Boolean
        Get
            Return cbDontShow.Checked
        End Get
    End Property

    Public Property Content() As String
        Get
            Return lblContent.Text.Trim
        End Get
        Set(ByVal value As String)
            lblContent.Text = value.Trim
        End Set
    End Property

    '➤➤ Method
    Public Sub New()
        InitializeComponent()
        ' The language text marks line breaks with a [#NewLine#] placeholder, which is swapped for
        ' CRLF here.
        lblContent.Text = Lang.commAddedToDownloadContent.Replace("[#NewLine#]", vbCrLf)

        btnIKnown.Title = Lang.btnClose
        Lang.Layout.Align2Right(lblContent, btnIKnown)
        cbDontShow.Title = Lang.commDontShowAgain
        lblTtile.Text = Lang.commAddedToDownloadSuccessfully
        ToolTip1.SetToolTip(btnClose, Lang.btnClose)
    End Sub
    Private Sub frmAdd2DownloadSuccess_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This shadow is restored in Me_Closing.
        Tools.Shadow.CancelWindowShadow(frmMain.Handle)
    End Sub
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        ' The first close request is cancelled while the fade-out runs. The timer's own Close
        ' arrives once opacity is at or below OpacityStep, and that one passes.
        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
        ' This runs on every FormClosing, including the cancelled ones.
        Tools.Shadow.SetWindowShadow(frmMain.Handle)
    End Sub
    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                ' The step that would reach or pass OpacityMax is not applied, so the fade-in ends
                ' one step short of it.
                Dim newOpacity As Double = Me.Opacity + Func.OpacityStep
                If newOpacity >= Func.OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = newOpacity
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - Func.OpacityStep
                ' At this point Me_Closing will no longer cancel, so this Close actually closes
                ' the form.
                If Me.Opacity <= Func.OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If

        End Select
    End Sub

    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        ' MouseDown and Click both call Close, and a repeated call just restarts the fade-out that
        ' is already running.
        Me.Close()
    End Sub
    Private Sub btnClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.close2
    End Sub
    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.close1
    End Sub
    Private Sub btnClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.close1
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnIKnown_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIKnown.MyClick
        Me.Close()
    End Sub
End Class
