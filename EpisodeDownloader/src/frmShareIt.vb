''' <summary>
''' Shows sharing options for one download item: six picture-box buttons rest with gray logos,
''' switch to the colored logo on hover, and on click open a share link built from the item's URL
''' and title plus the button's Tag as the platform. The form fades in through TimerOpacity after
''' Shown. On close, FormClosing cancels the close and starts the timer, which lowers opacity and
''' calls Close again once it is low enough. The shadow of frmMain is removed on Load and set again
''' on closing, and Escape closes the form through ProcessCmdKey.
''' </summary>
Public Class frmShareIt

#Region "declare"

    ''' <summary>
    ''' Assigned only in the constructor; the click handler reads its URL and Title for every share
    ''' link.
    ''' </summary>
    Private download_item As ctl_download_item = Nothing
    ''' <summary>
    ''' Returned by ProcessCmdKey; set True when Escape closes the form and set back to False by the
    ''' KeyDown handler.
    ''' </summary>
    Private bHandled As Boolean = False
    ''' <summary>
    ''' Gray copies are built once per form instance when the fields initialize; they are the
    ''' resting images that the constructor and MouseLeave assign, while MouseEnter shows the
    ''' colored resource.
    ''' </summary>
    Private img_leave_Twitter As Image = Tools.GetGrayImage(My.Resources.logo_twitter)
    Private img_leave_Facebook As Image = Tools.GetGrayImage(My.Resources.logo_facebook)
    Private img_leave_Myspace As Image = Tools.GetGrayImage(My.Resources.logo_myspace)
    Private img_leave_Reddit As Image = Tools.GetGrayImage(My.Resources.logo_reddit)
    Private img_leave_Stumbleupon As Image = Tools.GetGrayImage(My.Resources.logo_stumbleupon)
    Private img_leave_Delicious As Image = Tools.GetGrayImage(My.Resources.logo_delicious)
    ''' <summary>
    ''' Chooses whether each timer tick raises or lowers opacity; Shown and FormClosing switch it
    ''' before enabling the timer.
    ''' </summary>
    Private Opacity_Action As OpacityAction = OpacityAction.Loading

#End Region

#Region "mouse actions"

#Region "btnClose"

    ''' <summary>
    ''' Closing on MouseDown still goes through FormClosing, so the fade-out runs.
    ''' </summary>
    Private Sub btnClose_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        Me.Close()
    End Sub

    Private Sub btnClose_MouseEnter(sender As Object, e As System.EventArgs) Handles btnClose.MouseEnter
        btnClose.Image = My.Resources.close2
    End Sub

    Private Sub btnClose_MouseLeave(sender As Object, e As System.EventArgs) Handles btnClose.MouseLeave
        btnClose.Image = My.Resources.close1
    End Sub

    Private Sub btnClose_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseUp
        btnClose.Image = My.Resources.close1
    End Sub
#End Region

    Public Sub ChangeLanguageText()
        Me.Text = Lang.btnShare
        lblTtile.Text = Lang.commShareThisVideo
        btnCancel.Title = Lang.btnCancel
        ' Aligns the button's right edge 5 pixels inside p. Its Width is read after Title is set.
        ' For example, p.Left 10, p.Width 300 and button width 80 give Left = 225.
        btnCancel.Left = p.Left + p.Width - btnCancel.Width - 5
    End Sub


    ''' <summary>
    ''' If an exception occurs, it is logged and the function ends without a Return, so it yields
    ''' False and the key passes on to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            Select Case keyData
                Case Keys.Escape
                    Me.Close()
                    bHandled = True
            End Select

            Return bHandled
        Catch ex As Exception
            Call Tools.log(ex.ToString, True)
        End Try
    End Function

    Private Sub frmShareIt_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        bHandled = False
    End Sub

    ''' <summary>
    ''' Opacity starts at 0 so the form is not seen until the Shown fade-in raises it.
    ''' </summary>
    Public Sub New(ByVal DownloadItem As ctl_download_item)

        InitializeComponent()
        download_item = DownloadItem

        Me.Opacity = 0
        Me.btnTwitter.Image = img_leave_Twitter
        Me.btnFacebook.Image = img_leave_Facebook
        Me.btnMyspace.Image = img_leave_Myspace
        Me.btnReddit.Image = img_leave_Reddit
        Me.btnStumbleupon.Image = img_leave_Stumbleupon
        Me.btnDelicious.Image = img_leave_Delicious


        ' Tags hold the platform names that fill the tooltips and the platform query parameter.
        btnTwitter.Tag = "Twitter"
        btnFacebook.Tag = "Facebook"
        btnMyspace.Tag = "Myspace"
        btnReddit.Tag = "Reddit"
        btnStumbleupon.Tag = "Stumbleupon"
        btnDelicious.Tag = "Delicious"

        ' The "[#Twitter#]" placeholder in the language string is replaced with each button's Tag,
        ' so one template serves all six tooltips.
        Me.ToolTip1.SetToolTip(btnTwitter, Lang.commShareThisVideoOn.Replace("[#Twitter#]", CStr(btnTwitter.Tag)))
        Me.ToolTip1.SetToolTip(btnFacebook, Lang.commShareThisVideoOn.Replace("[#Twitter#]", CStr(btnFacebook.Tag)))
        Me.ToolTip1.SetToolTip(btnMyspace, Lang.commShareThisVideoOn.Replace("[#Twitter#]", CStr(btnMyspace.Tag)))
        Me.ToolTip1.SetToolTip(btnReddit, Lang.commShareThisVideoOn.Replace("[#Twitter#]", CStr(btnReddit.Tag)))
        Me.ToolTip1.SetToolTip(btnStumbleupon, Lang.commShareThisVideoOn.Replace("[#Twitter#]", CStr(btnStumbleupon.Tag)))
        Me.ToolTip1.SetToolTip(btnDelicious, Lang.commShareThisVideoOn.Replace("[#Twitter#]", CStr(btnDelicious.Tag)))
        Me.ToolTip1.SetToolTip(btnClose, Lang.btnClose)

    End Sub

    Private Sub frmShareIt_Load(sender As Object, e As EventArgs) Handles Me.Load
        Tools.Shadow.CancelWindowShadow(My.Forms.frmMain.Handle)
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Language text is applied on Shown, after layout, so the Cancel button position uses the
        ' final sizes.
        Call ChangeLanguageText()
        Me.Opacity_Action = OpacityAction.Loading
        Me.TimerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Opacity_Action = OpacityAction.Closing
        Me.TimerOpacity.Enabled = True
        ' The first close request is cancelled while opacity is above one step, so the timer can
        ' fade the form. When the timer calls Close at opacity ≤ step, this branch lets the close
        ' go through. For example, with a step of 0.1, a close at 0.9 is cancelled and a close at
        ' 0.1 proceeds.
        If (Me.Opacity > Func.OpacityStep) Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
        ' Runs on every FormClosing call, including the cancelled ones.
        Tools.Shadow.SetWindowShadow(My.Forms.frmMain.Handle)
    End Sub

    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerOpacity.Tick
        Dim value As Double
        Select Case Me.Opacity_Action
            Case OpacityAction.Loading
                ' Fading in stops once the next step would reach OpacityMax, so the last value set
                ' stays just below the maximum.
                value = Me.Opacity + Func.OpacityStep
                If (value >= Func.OpacityMax) Then
                    Me.TimerOpacity.Enabled = False
                Else
                    Me.Opacity = value
                End If
            Case OpacityAction.Closing
                ' Each tick lowers opacity by one step. Once it is at or below one step, the timer
                ' stops and Close is called again, which FormClosing now allows.
                Me.Opacity = (Me.Opacity - Func.OpacityStep)
                If (Me.Opacity <= Func.OpacityStep) Then
                    Me.TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub

    Private Sub btnCancel_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MyClick
        ' When the form is shown with ShowDialog, setting DialogResult closes it, which again
        ' passes through the FormClosing fade.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

#Region " btnTwitter "

    Private Sub btnTwitter_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnTwitter.MouseEnter, _
                                                                                            btnFacebook.MouseEnter, _
                                                                                            btnMyspace.MouseEnter, _
                                                                                            btnReddit.MouseEnter, _
                                                                                            btnStumbleupon.MouseEnter, _
                                                                                            btnDelicious.MouseEnter
        ' All six buttons share this handler, and the sender is matched by reference to pick its
        ' colored logo.
        Dim pct As PictureBox = CType(sender, PictureBox)
        If pct Is btnTwitter Then pct.Image = My.Resources.logo_twitter
        If pct Is btnFacebook Then pct.Image = My.Resources.logo_facebook
        If pct Is btnMyspace Then pct.Image = My.Resources.logo_myspace
        If pct Is btnReddit Then pct.Image = My.Resources.logo_reddit
        If pct Is btnStumbleupon Then pct.Image = My.Resources.logo_stumbleupon
        If pct Is btnDelicious Then pct.Image = My.Resources.logo_delicious
    End Sub

    Private Sub btnTwitter_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnTwitter.MouseLeave, _
                                                                                            btnFacebook.MouseLeave, _
                                                                                            btnMyspace.MouseLeave, _
                                                                                            btnReddit.MouseLeave, _
                                                                                            btnStumbleupon.MouseLeave, _
                                                                                            btnDelicious.MouseLeave
        Dim pct As PictureBox = CType(sender, PictureBox)
        ' Restores the gray copy made at construction instead of graying the image again.
        If pct Is btnTwitter Then pct.Image = img_leave_Twitter
        If pct Is btnFacebook Then pct.Image = img_leave_Facebook
        If pct Is btnMyspace Then pct.Image = img_leave_Myspace
        If pct Is btnReddit Then pct.Image = img_leave_Reddit
        If pct Is btnStumbleupon Then pct.Image = img_leave_Stumbleupon
        If pct Is btnDelicious Then pct.Image = img_leave_Delicious
    End Sub

    Private Sub btnTwitter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTwitter.Click, _
                                                                                            btnFacebook.Click, _
                                                                                            btnMyspace.Click, _
                                                                                            btnReddit.Click, _
                                                                                            btnStumbleupon.Click, _
                                                                                            btnDelicious.Click
        Dim pct As PictureBox = CType(sender, PictureBox)
        Dim platform As String = CStr(pct.Tag)
        ' URL and title are URL-encoded for the query string. The platform Tag is inserted as is,
        ' giving for example VideoShareUrl & "?url=…&title=…&platform=Reddit".
        Dim url As String = Tools.UrlEncode(download_item.URL)
        Dim title As String = Tools.UrlEncode(download_item.Title)
        Dim link As String = App.VideoShareUrl & String.Format("?url={0}&title={1}&platform={2}", url, title, platform)
        Tools.OpenWebsite(link)
    End Sub

#End Region

#End Region


End Class
