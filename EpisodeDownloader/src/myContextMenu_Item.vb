''' <summary>
''' A single row of a custom context menu that restyles itself on mouse activity and forwards label
''' clicks to its owner: entering the control or its label applies the lighter hover colors, leaving
''' restores the darker ones and raises myMouseLeave, and pressing the label darkens its text.
''' </summary>
Public Class myContextMenu_Item

    'Color variables
    Dim Color_MouseEnter_BG As Color = Color.FromArgb(70, 70, 70)
    Dim Color_MouseEnter_Text As Color = Color.FromArgb(202, 202, 202)
    Dim Color_MouseLeave_BG As Color = Color.FromArgb(52, 52, 52)
    Dim Color_MouseLeave_Text As Color = Color.FromArgb(142, 142, 142)
    Dim Color_MouseDown_Text As Color = Color.FromArgb(34, 34, 34)

    Public Event myClick As EventHandler
    Public Event myMouseLeave As EventHandler

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            Try
                lblTitle.Text = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    Private Sub lblTitle_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, lblTitle.MouseEnter
        Me.BackColor = Color_MouseEnter_BG
        lblTitle.ForeColor = Color_MouseEnter_Text
    End Sub

    Private Sub myContextMenu_Item_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, lblTitle.MouseLeave
        Me.BackColor = Color_MouseLeave_BG
        lblTitle.ForeColor = Color_MouseLeave_Text
        ' The sender passed on is whichever control the pointer left, either this item or
        ' lblTitle.
        RaiseEvent myMouseLeave(sender, e)
    End Sub

    Private Sub lblTitle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTitle.MouseDown
        ' No mouse-up handler resets this color, so the pressed text color stays until the next
        ' enter or leave.
        lblTitle.ForeColor = Color_MouseDown_Text
    End Sub

    Private Sub lblTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitle.Click
        ' Only label clicks are forwarded, so a click on the item's background outside the label
        ' raises nothing.
        RaiseEvent myClick(sender, e)
    End Sub

End Class
