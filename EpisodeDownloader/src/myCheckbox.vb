''' <summary>
''' A custom checkbox drawn as an image in picChk beside the label lblTitle, using resource images
''' for the unchecked and checked states, their hover variants, and a pressed state. Clicks on the
''' image or the label flip the stored state and raise CheckedChanged. Mouse entry and exit on the
''' image, the label or the control itself are forwarded as myMouseEnter and myMouseLeave.
''' </summary>
Public Class myCheckbox
    Private _checked As Boolean = False
    Public Event CheckedChanged As EventHandler
    Public Event myMouseEnter As EventHandler
    Public Event myMouseLeave As EventHandler
    ''' <summary>
    ''' Title returns this value until the setter runs; assigning it here does not copy it into
    ''' lblTitle.
    ''' </summary>
    Dim _title As String = "Open folder when complete "
    Public Property Title As String
        Set(value As String)
            Try
                _title = value
                ' An empty caption (or Nothing, which VB string comparison treats as equal to "")
                ' shrinks the control to the image plus a one-pixel margin, so a 16x16 image gives
                ' an 18x18 control; the label keeps its previous text.
                If _title = "" Then
                    Me.Width = picChk.Width + 2
                    Me.Height = picChk.Height + 2
                    picChk.Left = 1
                    picChk.Top = 1
                Else
                    lblTitle.Text = _title
                End If
            Catch ex As Exception

            End Try
        End Set
        Get
            Return _title
        End Get
    End Property
    Public Property Checked As Boolean
        Set(value As Boolean)
            Try
                ' Setting the property only redraws the image and never raises CheckedChanged, so
                ' code that sets it gets no event.
                _checked = value
                If _checked = False Then
                    picChk.Image = My.Resources.checkbox1
                Else
                    picChk.Image = My.Resources.checkbox4
                End If
            Catch ex As Exception

            End Try
        End Set
        Get
            Return _checked
        End Get
    End Property
    Private Sub picChk_MouseDown(sender As Object, e As MouseEventArgs) Handles picChk.MouseDown
        ' The state flips on press rather than on release and bypasses the property setter, so the
        ' pressed image stays until MouseUp redraws it from the new state.
        picChk.Image = My.Resources.checkbox3
        If _checked = False Then
            _checked = True
        Else
            _checked = False
        End If
        RaiseEvent CheckedChanged(sender, e)
    End Sub

    Private Sub picChk_MouseEnter(sender As Object, e As EventArgs) Handles picChk.MouseEnter, lblTitle.MouseEnter
        If _checked = False Then
            picChk.Image = My.Resources.checkbox2
        Else
            picChk.Image = My.Resources.checkbox5
        End If
        RaiseEvent myMouseEnter(sender, e)
    End Sub

    Private Sub picChk_MouseLeave(sender As Object, e As EventArgs) Handles picChk.MouseLeave, lblTitle.MouseLeave
        If _checked = True Then
            picChk.Image = My.Resources.checkbox4
        Else
            picChk.Image = My.Resources.checkbox1
        End If
        RaiseEvent myMouseLeave(sender, e)
    End Sub

    Private Sub picChk_MouseUp(sender As Object, e As MouseEventArgs) Handles picChk.MouseUp
        ' Restores the resting image for the state that MouseDown already flipped.
        If _checked = True Then
            picChk.Image = My.Resources.checkbox4
        Else
            picChk.Image = My.Resources.checkbox1
        End If
    End Sub

    Private Sub lblTitle_Click(sender As Object, e As EventArgs) Handles lblTitle.Click
        ' Going through the property updates both the state and the image, then the event is
        ' raised with the label as sender.
        Me.Checked = Not Me.Checked
        RaiseEvent CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Entry on the control's own background is forwarded as well, so listeners get the same event
    ''' over the image, the label or the background.
    ''' </summary>
    Private Sub myCheckbox_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter
        RaiseEvent myMouseEnter(sender, e)
    End Sub

    Private Sub myCheckbox_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave
        RaiseEvent myMouseLeave(sender, e)
    End Sub
End Class
