''' <summary>
''' A modal dialog that asks whether closing the program should minimize it to the system tray or
''' exit, and whether to stop asking. On load, the two choice boxes are set from
''' Config.AppCloseToTray. Then the language text is applied and a question sound plays. OK writes
''' both choices back to Config. Both buttons close the dialog only through a timer-driven fade-out,
''' during which the chosen result is kept in a field.
''' </summary>
Public Class frmCloseAction
    Dim result As DialogResult = Windows.Forms.DialogResult.Cancel
    Dim Opacity_Action As OpacityAction = OpacityAction.Loading

#Region " ChangeLanguageText "
    Public Sub ChangeLanguageText()
        Me.Text = Lang.commCloseActionTitle
        Me.MyForm1.Title = Lang.commCloseActionTitle

        cbMin.Title = Lang.commCloseActionMinimizeToSystemTray
        cbExit.Title = Lang.commCloseActionExitProgram
        ask.Title = Lang.commDontShowAgain

        btnClose.Title = Lang.btnCancel
        btnOK.Title = Lang.btnOK

        Lang.Layout.Align2RightWindow(MyForm1, btnClose, btnOK)
    End Sub
#End Region


    Private Sub btnOK_Click() Handles btnOK.MyClick
        ' Both settings are written on every OK, so unticking the box turns confirmation back on.
        If ask(True) = True Then
            Config.AppCloseConfirm = False
        Else
            Config.AppCloseConfirm = True
        End If

        ' Only an explicit exit choice disables tray mode; if neither box is ticked, tray mode is
        ' stored.
        If cbExit(True) = True Then
            Config.AppCloseToTray = False
        Else
            Config.AppCloseToTray = True
        End If

        ' The result is also kept in a field because Me_Closing cancels the first close and
        ' restores DialogResult from it once the fade ends.
        Me.result = Windows.Forms.DialogResult.OK
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnClose_Click() Handles btnClose.MyClick
        Me.result = Windows.Forms.DialogResult.Cancel
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmCloseAction_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Config.AppCloseToTray Then
            cbMin(True) = True
            cbExit(True) = False
        Else
            cbMin(True) = False
            cbExit(True) = True
        End If

        ChangeLanguageText()
        Tools.PlaySound.Question()
    End Sub

    Private Sub min_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbMin.CheckedChanged
        ' The other box is cleared only when this one becomes ticked, so both can end up unticked.
        If (cbMin(True) = True) Then cbExit(True) = False
    End Sub

    Private Sub ext_CheckedChanged(ByVal send As ctl_checkbox, ByVal e As System.EventArgs) Handles cbExit.CheckedChanged
        If (cbExit(True) = True) Then cbMin(True) = False
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True

        ' The first close is cancelled while the form is still visible. The timer then fades the
        ' form and calls Close again, which succeeds once Opacity is no more than one step.
        If Opacity > Func.OpacityStep Then
            e.Cancel = True
        Else
            e.Cancel = False
            Me.DialogResult = result
        End If
    End Sub

    Private Sub TimerOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim newOpacity As Double = Me.Opacity + Func.OpacityStep

                ' A step that would reach OpacityMax stops the fade-in at the previous value
                ' instead of applying it.
                If newOpacity >= Func.OpacityMax Then
                    Me.TimerOpacity.Enabled = False
                Else
                    Me.Opacity = newOpacity
                End If

            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - Func.OpacityStep

                If Me.Opacity <= Func.OpacityStep Then
                    Me.TimerOpacity.Enabled = False
                    Me.Close()
                End If
        End Select
    End Sub

End Class
