' Shows a completion dialog for a conversion, centred over the owner form, with the finished count
' inserted into a localized message. One timer drives both the fade-in that starts when the form
' is shown and the fade-out that starts on a close request. Closing is cancelled until the
' fade-out brings opacity down to one step, and then the tick calls Close again.
Imports System.Windows.Forms
Public Class frmConvert_Finished
    Sub New(ByVal frm As Form, ByVal count As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        _frm = frm
        _count = count
        Me.Owner = frm
    End Sub

    Private _frm As Form = Nothing
    ''' <summary>
    ''' Held as a String, so the Integer assigned in the constructor becomes text (3 becomes "3")
    ''' and can be passed straight to Replace.
    ''' </summary>
    Private _count As String = ""

    Private Sub ChangeLanguageText()
        Me.Text = Lang.commFinished
        Me.MyForm1.Title = Me.Text
        btnOK.Title = Lang.btnOK
        btnOpenFolder.Title = Lang.btnOpenFolder
        cbDoNoShow.Title = Lang.commDontShowAgain
        lblMsg.Text = Lang.commFinishedTips.Replace("[#Count#]", _count)
        Lang.Layout.Align2RightWindow(Me.MyForm1, Me.btnOK, Me.btnOpenFolder)
    End Sub

    Private Sub frmFinished_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChangeLanguageText()
        Me.Icon = My.Resources.logo
        Tools.PlaySound.Complete()

        ' Centres on the owner, so _frm must not be Nothing: for owner Left 100 and Width 800 with
        ' this form 400 wide, the X is 100 + 200 = 300.
        Me.Location = New Point(_frm.Left + (_frm.Width - Me.Width) / 2, _
                      _frm.Top + (_frm.Height - Me.Height) / 2)

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MyClick
        Me.Close()
    End Sub

    Private Sub btnOpenfolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenFolder.MyClick
        Call Tools.OpenFolder(Config.ConvertPath)
        Me.Close()
    End Sub

    Private Sub cbDoNoShow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDoNoShow.CheckedChanged
        Config.ConvertFinishedPrompt = Not cbDoNoShow(True)
    End Sub

    Private Opacity_Action As OpacityAction = OpacityAction.Loading
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Opacity_Action = OpacityAction.Loading
        TimerOpacity.Enabled = True
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Opacity_Action = OpacityAction.Closing
        TimerOpacity.Enabled = True
        ' The first close request only starts the fade and is cancelled. The second Close comes
        ' from the tick and passes here because opacity is then at or below one step.
        If Me.Opacity > OpacityStep Then
            e.Cancel = True

        Else
            e.Cancel = False


        End If
    End Sub

    Private Sub TimerOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOpacity.Tick
        Select Case Opacity_Action
            Case OpacityAction.Loading
                Dim newOpacity As Double = Me.Opacity + OpacityStep
                ' The fade-in stops before reaching OpacityMax and never sets it, so opacity ends
                ' at the last value below it.
                If newOpacity >= OpacityMax Then
                    TimerOpacity.Enabled = False

                Else
                    Me.Opacity = newOpacity

                End If
            Case OpacityAction.Closing
                Me.Opacity = Me.Opacity - OpacityStep
                ' The check runs after the subtraction, so the form closes once the next step
                ' would take opacity to zero or below.
                If Me.Opacity <= OpacityStep Then
                    TimerOpacity.Enabled = False
                    Me.Close()

                End If
        End Select
    End Sub
End Class
