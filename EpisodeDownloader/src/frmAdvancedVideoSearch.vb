''' <summary>
''' Shows a dialog of four search filters (quality, duration, language and last update). It loads
''' their values from Config and writes them back only when OK is pressed. On load the saved
''' settings go into the option controls, then ChangeLanguageText sets every caption and lines the
''' controls up beside the widest label. Showing the form fades it in with TimerOpacity and removes
''' the main form's shadow. A close request first fades it out, because FormClosing cancels the
''' close until the timer has lowered Opacity far enough and calls Close again.
''' </summary>
Public Class frmAdvancedVideoSearch

#Region "Changing Text"
    ''' <summary>
    ''' Change language text of page
    ''' </summary>
    ''' <remarks>
    ''' If add new control, don't forget add languate text here
    ''' </remarks>
    Public Sub ChangeLanguageText()
        'Title
        Me.Text = Lang.searchAdvanced
        lblTitle.Text = Lang.searchAdvanced

        'Options
        lblQuality.Text = Lang.searchQuality + Func.MaoHao
        lblDuration.Text = Lang.commDuration + Func.MaoHao
        lblLanguage.Text = Lang.menuLanguage + Func.MaoHao
        lblLastUpdate.Text = Lang.searchLastUpdate + Func.MaoHao

        'button
        btnOK.Title = Lang.btnOK
        btnCancel.Title = Lang.btnCancel

        'Change option layout, figure out maxvaluable text length
        Dim iMaxLen As Integer = Math.Max(lblQuality.Width, lblDuration.Width)

        ' The label widths are read after their text is set above, so this measuring must stay
        ' after those assignments.
        iMaxLen = Math.Max(iMaxLen, lblLanguage.Width)
        iMaxLen = Math.Max(iMaxLen, lblLastUpdate.Width)

        ' Option controls start where the widest label ends, measured from lblQuality's left, so
        ' all four line up in one column whatever the translated lengths; labels 60, 85, 70 and 72
        ' wide with a left of 10 put every control at 95.
        Dim iLeft As Integer = lblQuality.Left + iMaxLen
        ' Each control reaches from that column to 5 pixels past btnClose's left edge, so longer
        ' labels narrow the controls instead of widening them.
        Dim iWidth As Integer = btnClose.Left - iLeft + 5

        'Reset search option left/top
        Ctl_search_quality1.Left = iLeft
        Ctl_search_duration1.Left = iLeft
        Ctl_search_language1.Left = iLeft
        Ctl_search_last_update1.Left = iLeft

        'Reset search option width
        Ctl_search_quality1.Width = iWidth
        Ctl_search_duration1.Width = iWidth
        Ctl_search_language1.Width = iWidth
        Ctl_search_last_update1.Width = iWidth

        'Proces button
        Lang.Layout.Align2Right(Ctl_search_last_update1, btnCancel, btnOK, Nothing, Nothing, Nothing)

        'Change search option language
        Ctl_search_quality1.ChangeLanguageText()
        ' Each option control refreshes its own captions after it has been placed and sized.
        Ctl_search_duration1.ChangeLanguageText()
        Ctl_search_last_update1.ChangeLanguageText()
        Ctl_search_language1.ChangeLanguageText()

        'Proces tooltip
        ToolTip1.SetToolTip(btnClose, Lang.btnClose)
    End Sub
#End Region

#Region "Respond Escape key or Enter key"
    ''' <summary>
    ''' Respond combination key(direction key+Enter) maybe its related keydown event doesn't be triggered
    ''' </summary>
    ''' <remarks>
    ''' combination key (direction key+Enter key), its keydown event will not be triggered.
    ''' We must use keyup/keypress event to respond
    ''' </remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape is the only key handled: it closes the form, which starts the fade-out, and
        ' reports the key as handled. For other keys the shared flag is returned as it stands, and
        ' an exception is logged, leaving the function's default False.
        Try
            Select Case (keyData)
                Case Keys.Escape
                    Me.Close()
                    bHandled = True
            End Select

            Return bHandled
        Catch ex As Exception
            log(ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Shared by ProcessCmdKey and the KeyDown handler, which clears it so a new key press starts
    ''' out unhandled.
    ''' </summary>
    Dim bHandled As Boolean = False
    Private Sub frmAdvancedVideoSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        bHandled = False
    End Sub
#End Region

#Region "Close button click event"
    ''' <summary>
    ''' Closing starts as soon as the button is pressed. The Click handler also calls Close, and any
    ''' repeat call during the fade only re-enters the FormClosing logic.
    ''' </summary>
    Private Sub btnClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClose.MouseDown
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hovering shows close2; leaving the button or releasing the mouse restores close1.
    ''' </summary>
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
#End Region

#Region "Form load event"
    ''' <summary>
    ''' The saved search settings are loaded before translation, so the dialog opens showing the
    ''' current Config values.
    ''' </summary>
    Private Sub frmAdvancedVideoSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.logo

        'Get config
        Ctl_search_quality1.VideoQuality = Config.SearchQuality
        Ctl_search_duration1.VideoDuration = Config.SearchDuration
        Ctl_search_language1.SelectedLanguageName = Config.SearchLanguage
        Ctl_search_last_update1.LastUpdate = Config.SearchLastUpdate


        'Languate
        ChangeLanguageText()
    End Sub
#End Region

#Region "Aero 2nd , You know about aero ?"
    ''' <summary>
    ''' Tells the timer which way to fade: Shown sets Loading and FormClosing sets Closing.
    ''' </summary>
    Dim Opacity_Action As OpacityAction = OpacityAction.Loading
    ''' <summary>
    ''' The main window's shadow is removed while this dialog is shown, and FormClosing puts it
    ''' back.
    ''' </summary>
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'inits 
        Tools.Shadow.CancelWindowShadow(frmMain.Handle)

        'Start timer
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Make window menu close
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        ' The first close request is cancelled while the form is still visible. The timer fades it
        ' and calls Close again once Opacity is at or below OpacityStep, and that request passes.
        ' From 0.9 with a step of 0.2, the timer goes to 0.7, 0.5, 0.3 and 0.1, then closes.
        If Me.Opacity > OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
        ' This runs on every close request, including the cancelled ones.
        Tools.Shadow.SetWindowShadow(frmMain.Handle)
    End Sub

    Private Sub TimerOpacity_Tick(sender As Object, e As EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim newOpacity As Double
                newOpacity = Me.Opacity + OpacityStep
                ' The step that would reach or pass OpacityMax is not applied; the timer simply
                ' stops, so the form stays at the last value below the max.
                If newOpacity >= OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = newOpacity
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - OpacityStep
                If Me.Opacity <= OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub
#End Region

#Region "OK button click event"
    ''' <summary>
    ''' Copies the four option values into Config. Cancel, Escape and the close button skip this, so
    ''' Config keeps its earlier values.
    ''' </summary>
    Private Sub btnOK_MyClick(sender As Object, e As EventArgs) Handles btnOK.MyClick
        Config.SearchQuality = Ctl_search_quality1.VideoQuality
        Config.SearchDuration = Ctl_search_duration1.VideoDuration
        Config.SearchLanguage = Ctl_search_language1.SelectedLanguageName
        Config.SearchLastUpdate = Ctl_search_last_update1.LastUpdate

        'Close window
        Me.Close()
    End Sub
#End Region

#Region "Cancel button Click event"
    Private Sub btnCancel_MyClick(sender As Object, e As EventArgs) Handles btnCancel.MyClick
        'Close window
        Me.Close()
    End Sub
#End Region
End Class
