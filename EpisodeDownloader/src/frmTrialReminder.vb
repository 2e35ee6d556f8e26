''' <summary>
''' Shows the trial reminder dialog, filling its labels from language strings according to how many
''' trial days remain, and fades the window in and out with a timer. On load, ChangeLanguageText
''' picks texts for an active or an expired trial. Shown starts a fade-in, and FormClosing cancels
''' the close until the Tick handler has faded the form down and closes it again. Opacity_Action
''' tells the shared timer which way to fade. Evaluate and Register end the dialog with OK, Register
''' first switching the main form's tab; both buy controls call Tools.Buy.
''' </summary>
Public Class frmTrialReminder
    ''' <summary>
    ''' Set by Shown and FormClosing, and read by the timer tick to choose between fading in and
    ''' fading out.
    ''' </summary>
    Private Opacity_Action As OpacityAction = OpacityAction.Loading

    Private Sub ChangeLanguageText()
        Dim intDaysLeft As Integer
        Dim txt As String

        intDaysLeft = Reg.DaysLeft
        txt = Lang.trialDaysLeft.Replace("[#Number#]", intDaysLeft)
        lblExpireDesc.Text = txt
        ' Zero or negative days take the expired branch, where the evaluate button is titled Close
        ' but still returns OK.
        If intDaysLeft > 0 Then
            Text = Lang.trialTitle & " ( " & txt & " )"
            lblLimited.Text = Lang.trialLimitedOfTrialVersion
            btnEvaluate.Title = Lang.btnEvaluate
            lblExpireDesc.Text = Lang.trialLimitation.Replace("[#Number#]", intDaysLeft)
        Else
            Text = Lang.trialExpired
            lblLimited.Text = Lang.trialExpired
            lblExpireDesc.Text = Lang.trialExpiredDesc.Replace("[#AppName#]", App.Name)
            btnEvaluate.Title = Lang.btnClose
        End If

        MyForm1.Title = Text
        lblBenefits.Text = Lang.Benefits
        lblBenefits1.Text = Lang.Benefits1
        lblBenefits2.Text = Lang.Benefits2
        lblBenefits3.Text = Lang.Benefits3
        lblBenefits4.Text = Lang.Benefits4
        lblBenefits5.Text = Lang.Benefits5
        llLearMore.Text = Lang.commLearnMore

        btnOrder.Title = Lang.btnBuyNow
        ' Runs after every button title is assigned, so the alignment sees the final texts.
        Lang.Layout.Align2Right(PanelBenefits, btnEvaluate, btnRegister, btnOrder, Nothing, Nothing)

    End Sub

    Private Sub frmTrialReminder_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = My.Resources.logo
        ChangeLanguageText()
    End Sub

    Private Sub btnEvaluate_Click(sender As Object, e As EventArgs) Handles btnEvaluate.MyClick
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnRegister_MyClick(sender As Object, e As EventArgs) Handles btnRegister.MyClick
        My.Forms.frmMain.ChangeTab(CurrentTab.Reg)
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnBuy_Click(sender As Object, e As EventArgs) Handles btnOrder.MyClick
        Tools.Buy()
    End Sub

    Private Sub llLearMore_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLearMore.LinkClicked
        Tools.Buy()
    End Sub

    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Opacity_Action = OpacityAction.Loading
        timerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Opacity_Action = OpacityAction.Closing
        timerOpacity.Enabled = True
        ' The first close request is cancelled while the form is still visible enough; the timer
        ' then fades it and calls Close again.
        If Me.Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub TimerOpacity_Tick(sender As Object, e As EventArgs) Handles timerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim O As Double
                O = Me.Opacity + Func.OpacityStep
                ' Stops one step short rather than setting opacity past the maximum; the final
                ' increment is never applied.
                If O >= Func.OpacityMax Then
                    timerOpacity.Enabled = False
                Else
                    Me.Opacity = O
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - Func.OpacityStep
                ' Once opacity drops to one step or below, Close re-enters Me_Closing, which now
                ' lets the form close.
                If Me.Opacity <= Func.OpacityStep Then
                    timerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub

End Class
