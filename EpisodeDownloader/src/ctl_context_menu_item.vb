''' <summary>
''' A dark-themed context menu row that recolors its background and label as the pointer enters,
''' leaves or presses it, and forwards enter, leave and click as its own events. The label and the
''' control itself feed the same enter and leave handlers, so moving between them raises
''' myMouseEnter or myMouseLeave again, with whichever of the two sent it.
''' </summary>
Public Class ctl_context_menu_item

    Private Color_MouseEnter_BG As Color = Color.FromArgb(70, 70, 70)
    Private Color_MouseEnter_Text As Color = Color.FromArgb(202, 202, 202)
    Private Color_MouseLeave_BG As Color = Color.FromArgb(52, 52, 52)
    Private Color_MouseLeave_Text As Color = Color.FromArgb(224, 224, 224)
    Private Color_MouseDown_Text As Color = Color.FromArgb(34, 34, 34)

    Public Event myClick As EventHandler
    Public Event myMouseLeave As EventHandler
    Public Event myMouseEnter As EventHandler


    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            ' Any exception from the assignment is swallowed, so a failed set keeps the old text
            ' without notice.
            Try
                lblTitle.Text = value
            Catch ex As Exception
            End Try
        End Set
    End Property


    Private Sub lblTitle_MouseEnter(sender As Object, e As EventArgs) Handles lblTitle.MouseEnter, Me.MouseEnter
        BackColor = Color_MouseEnter_BG
        lblTitle.ForeColor = Color_MouseEnter_Text
        RaiseEvent myMouseEnter(sender, e)
    End Sub

    Private Sub myContextMenu_Item_MouseLeave(sender As Object, e As EventArgs) Handles lblTitle.MouseLeave, Me.MouseLeave
        BackColor = Color_MouseLeave_BG
        lblTitle.ForeColor = Color_MouseLeave_Text
        RaiseEvent myMouseLeave(sender, e)
    End Sub

    Private Sub lblTitle_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTitle.MouseDown
        ' Pressing only darkens the text and no mouse-up handler restores it, so it stays dark
        ' until the next enter or leave reapplies a color.
        lblTitle.ForeColor = Color_MouseDown_Text
    End Sub

    Private Sub lblTitle_Click(sender As Object, e As EventArgs) Handles lblTitle.Click
        RaiseEvent myClick(sender, e)
    End Sub

End Class
