''' <summary>
''' Shows a limit notice with a beep on load; one button closes it and the other calls Buy.
''' </summary>
Public Class frmFullPlayerUnRegLimt
    Private Sub btnClose_Click() Handles btnEvaluate.MyClick
        Me.Close()
    End Sub
    Private Sub btnOrder_Click() Handles btnOrder.MyClick
        Buy()
    End Sub
    Private Sub frmFullPlayerUnRegLimt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Beep()
    End Sub
End Class
