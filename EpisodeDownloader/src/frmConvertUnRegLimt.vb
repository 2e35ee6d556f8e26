''' <summary>
''' Trial-limit notice that can't be dismissed until a countdown ends: Load shows 10 and blocks
''' closing, each tick lowers the number, and at zero the tick unlocks the evaluate button and
''' closing.
''' </summary>
Public Class frmConvertUnRegLimt
    Private canClose As Boolean = False
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label text is the counter, converted implicitly; from 10 it reaches 0 on the tenth
        ' tick and unlocks on the eleventh.
        If lblNum.Text > 0 Then
            lblNum.Text -= 1
        Else
            Timer1.Enabled = False
            MyForm1.CanClose = True
            btnEvaluate.Enabled = True
            Me.canClose = True
            lblNum.Visible = False

        End If
    End Sub

    Private Sub frmDownloadUnRegLimt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        MyForm1.CanClose = False
        lblNum.Text = 10
        btnEvaluate.Enabled = False
        lblNum.Visible = True

        If App.VersionType = AppVersionType.Lite Then
            lblTrailLite.Text = Lang.trialLiteTitle
        Else
            lblTrailLite.Text = Lang.trialLimitedOfTrialVersion
        End If

        Beep()
    End Sub

    Private Sub btnClose_Click() Handles btnEvaluate.MyClick
        If Me.canClose Then

            Me.Close()
        End If

    End Sub


    Private Sub btnOrder_Click() Handles btnOrder.MyClick
        ' Ordering leaves the notice open.
        Buy()

    End Sub
End Class
