' Asks the user to confirm being over 18 and fades the dialog in when shown and out when closed,
' with TimerOpacity doing both fades according to Opacity_Action. Each button stores its choice in
' result and sets DialogResult, which starts a close. The closing handler cancels that first close
' and starts the fade-out. The timer then calls Close again once opacity is low enough, and that
' pass applies result. The main form's window shadow is removed on load and restored on closing.
Partial Public Class frmAdultSection
    Private result As DialogResult = DialogResult.Cancel
    Public Sub ChangeLanguageText()
        Me.Text = Lang.commAdultSection
        Me.Icon = My.Resources.logo

        'label
        Me.lblTtile.Text = Lang.commAdultSection
        ' The language text marks line breaks with the [#NewLine#] placeholder.
        Me.lblContent.Text = Lang.commAdultConfirm.Replace("[#NewLine#]", vbCrLf)

        'button
        Me.btnLeave.Title = Lang.btnLeave
        Me.btnOk.Title = Lang.btnOver18
      
        Lang.Layout.Align2Right(Me.picBottom, Me.btnLeave, Me.btnOk, Nothing, Nothing, Nothing)


    End Sub
    Private Sub btnOk_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.MyClick
        result = DialogResult.OK
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnLeave_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeave.MyClick
        result = DialogResult.Cancel
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub frmAdultSection_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'must put here. made crash with Windows 7 Aero
        Tools.Shadow.CancelWindowShadow(frmMain.Handle)
    End Sub

    Private Sub frmAdultSection_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ChangeLanguageText()

        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True

        ' The first close request only starts the fade and is cancelled; the timer's own Close
        ' arrives once opacity is at or below OpacityStep, so that pass goes through.
        If Me.Opacity > OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
            ' Applies the choice recorded by the button handlers; any other way of closing leaves
            ' the default Cancel.
            Me.DialogResult = result
        End If

        ' Runs on every closing attempt, including the cancelled ones.
        Call Tools.Shadow.SetWindowShadow(frmMain.Handle)
    End Sub
    Private Opacity_Action As OpacityAction = OpacityAction.Loading
    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim newOpacity As Double = Me.Opacity + OpacityStep
                ' The fade-in stops at the last step below OpacityMax rather than setting it
                ' exactly.
                If newOpacity >= OpacityMax Then
                    TimerOpacity.Enabled = False
                Else
                    Me.Opacity = newOpacity
                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - OpacityStep
                ' If the step were 0.1 and opacity started at 1.0, about nine ticks bring it down
                ' to the step value, and then Close runs.
                If Me.Opacity <= OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub
End Class
