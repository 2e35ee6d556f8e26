''' <summary>
''' Countdown nag shown before a download, whose dialog result reports the user's choice: evaluate
''' gives OK, while ordering, going to the registration tab or closing the window gives Cancel.
''' Evaluate and register stay disabled until lblNum counts down from 10.
''' </summary>
Public Class frmDownloadUnRegLimt

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If lblNum.Text > 0 Then
            lblNum.Text -= 1
        Else
            Timer1.Enabled = False
            MyForm1.CanClose = True
            btnEvaluate.IsEnabled = True
            btnReg.IsEnabled = True
            lblNum.Visible = False

        End If
    End Sub

    Private Sub frmDownloadUnRegLimt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Beep()
        lblNum.Text = 10
        btnReg.IsEnabled = False
        btnEvaluate.IsEnabled = False
        lblNum.Visible = True
        Timer1.Enabled = True
    End Sub

    Private Sub btnClose_Click() Handles btnEvaluate.MyClick
        ' On a form shown with ShowDialog, setting DialogResult closes it.
        Me.DialogResult = Windows.Forms.DialogResult.OK


    End Sub


    Private Sub btnOrder_Click() Handles btnOrder.MyClick
        Buy()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel


    End Sub


    Private Sub btnReg_Click() Handles btnReg.MyClick
        frmMain.ChangeTab(CurrentTab.Reg)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Closing the frame, allowed once the countdown sets MyForm1.CanClose, also reports Cancel.
    ''' </summary>
    Private Sub MyForm1_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyForm1.Close
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
