''' <summary>
''' A drop-down control built from a label, an image button and an inner ComboBox. Clicking the
''' button or the label toggles the list. A new selection copies its trimmed text into the label and
''' is forwarded as this control's SelectedIndexChanged, and the button image changes with the
''' pointer state.
''' </summary>
Public Class myCombox

    ''' <summary>
    ''' Shows the pressed image; MouseUp returns the button to the normal image even while the
    ''' pointer is still over it.
    ''' </summary>
    Private Sub btnDropDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDropDown.MouseDown
        Me.btnDropDown.Image = My.Resources.select3
    End Sub

    Private Sub btnDropDown_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDropDown.MouseEnter, lblText.MouseEnter
        Me.btnDropDown.Image = My.Resources.select2
    End Sub

    Private Sub btnDropDown_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDropDown.MouseLeave, lblText.MouseLeave
        Me.btnDropDown.Image = My.Resources.select1
    End Sub

    Private Sub btnDropDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDropDown.MouseUp
        Me.btnDropDown.Image = My.Resources.select1
    End Sub

    Public Event SelectedIndexChanged As EventHandler

    ''' <summary>
    ''' Gives callers direct access to the inner ComboBox, for example to fill its items.
    ''' </summary>
    Public ReadOnly Property d() As System.Windows.Forms.ComboBox
        Get
            Return Me.ComboBox1
        End Get
    End Property

    Public Property Text() As String
        Get
            Return Me.lblText.Text.Trim
        End Get
        Set(ByVal value As String)
            ' The text is trimmed on both set and get, so setting " abc " shows and returns "abc";
            ' a Nothing value is ignored and the label keeps its text.
            Try
                Me.lblText.Text = value.Trim
            Catch ex As Exception
            End Try
        End Set
    End Property

   
    Public Sub Expand()
        With Me.ComboBox1
            If Not .DroppedDown Then
                .DroppedDown = True
            Else
                .DroppedDown = False
            End If
        End With

    End Sub

    Private Sub btnDropDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDropDown.Click, lblText.Click
        Expand()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Me.lblText.Text = Me.ComboBox1.Text.Trim
        ' Forwarded with the inner ComboBox as sender, not this control.
        RaiseEvent SelectedIndexChanged(sender, e)
    End Sub

End Class
