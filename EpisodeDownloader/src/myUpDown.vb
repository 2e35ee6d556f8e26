''' <summary>
''' A numeric up/down box whose number lives as text in txtNum, which the Value property reads and
''' writes instead of keeping it in a field. The up and down buttons step Value by one, and the
''' setter writes the text. txtNum's TextChanged handler then parses the text back, caps it at Max
''' and raises ValueChanged, so typed and clicked changes report through that one path. KeyUp
''' replaces non-numeric text with 0, and LostFocus sets blank text to 0. The buttons switch among
''' three images for the normal, hover and pressed states, and MouseDown records which button was
''' pressed in _type.
''' </summary>
Public Class myUpDown
    Dim _type As Dir = Dir.up
    ''' <summary>
    ''' _value receives every number passed to the setter, even one it then rejects. The getter
    ''' ignores it and reads txtNum instead.
    ''' </summary>
    Dim _value As Integer = 0
    Dim _max As Integer = 9999
    Dim _min As Integer = 0
#Region "事件"
    Event ValueChanged As EventHandler
#End Region

#Region "属性"

    ''' <summary>
    ''' This limits how many characters can be typed and is separate from the numeric Max.
    ''' </summary>
    Public Property MaxLength() As Integer
        Get
            Return txtNum.MaxLength
        End Get
        Set(ByVal Value As Integer)
            txtNum.MaxLength = Value
        End Set
    End Property
    Public Property Min() As Integer
        Get
            Return _min
        End Get
        Set(ByVal Value As Integer)
            _min = Value
        End Set
    End Property
    Public Property Max() As Integer
        Get
            Return _max
        End Get
        Set(ByVal Value As Integer)
            _max = Value
        End Set
    End Property
    Public Property Value() As Integer
        Get
            ' The text is converted implicitly. Non-numeric or empty text reads as 0, the
            ' same value that KeyUp and LostFocus put in the box.
            If Not IsNumeric(txtNum.Text.Trim) Then
                Return 0
            End If
            Return txtNum.Text.Trim
        End Get
        Set(ByVal Num As Integer)
            Try
                _value = Num
                ' A value above _max leaves the text unchanged, so clicking up at 9999 with the
                ' default Max does nothing.
                If _value > _max Then
                    Exit Property
                End If

                If IsNumeric(_value) Then
                    ' A value below _min shows 0 rather than Min. Clicking down at 0 gives -1,
                    ' which displays as 0.
                    If _value < _min Then
                        txtNum.Text = 0
                    Else
                        txtNum.Text = _value
                    End If
                Else
                    txtNum.Text = 0
                End If
            Catch ex As Exception
            End Try
        End Set
    End Property

    Private Enum Dir
        up = 0
        down = 1
    End Enum
#End Region

#Region "向下按钮"
    Private Sub btnDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDown.MouseDown
        btnDown.Image = My.Resources.updown_down3
        _type = Dir.down
    End Sub

    Private Sub btnDown_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.MouseEnter
        btnDown.Image = My.Resources.updown_down2
    End Sub

    Private Sub btnDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.MouseLeave
        btnDown.Image = My.Resources.updown_down1
    End Sub

    Private Sub btnDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDown.MouseUp
        btnDown.Image = My.Resources.updown_down1
    End Sub
#End Region

#Region "向上按钮"
    Private Sub btnUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUp.MouseDown
        btnUp.Image = My.Resources.updown_up3
        _type = Dir.up
    End Sub

    Private Sub btnUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.MouseEnter
        btnUp.Image = My.Resources.updown_up2
    End Sub

    Private Sub btnUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.MouseLeave
        btnUp.Image = My.Resources.updown_up1
    End Sub

    Private Sub btnUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnUp.MouseUp
        btnUp.Image = My.Resources.updown_up1
    End Sub
#End Region

#Region "选择数字"
    Public Sub SelectAllText()
        txtNum.SelectAll()
    End Sub
#End Region

#Region "Button操作"

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' Steps from whatever text is shown, through the getter, so a freshly typed number is the
        ' starting point.
        Value = Value + 1
    End Sub

    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Value = Value - 1
    End Sub
#End Region

#Region "文本验证"
    Private Sub txtNum_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNum.KeyUp
        ' This runs on every key release. Erasing the last digit leaves empty text, which is not
        ' numeric, so the box shows 0 with a beep.
        If Not IsNumeric(txtNum.Text) Then
            txtNum.Text = 0
            Beep()
        End If
    End Sub

    Private Sub txtNum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.LostFocus
        ' Setting the value through the setter writes "0", and that text change raises
        ' ValueChanged through TextChanged.
        If txtNum.Text.Trim = "" Then
            Value = 0
        End If
    End Sub


    Private Sub txtNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.TextChanged
        Try
            ' Empty text is skipped, so a cleared box raises no ValueChanged until KeyUp or
            ' LostFocus puts 0 in it.
            If txtNum.Text.Trim = "" Then
                Exit Sub
            End If
            If IsNumeric(txtNum.Text.Trim) Then
                ' Decimal text is rounded on the way in, so "1.5" becomes 2. Text above Max is
                ' replaced by Max, and that new text raises ValueChanged.
                Value = txtNum.Text.Trim
                If Value > _max Then
                    txtNum.Text = _max
                    Exit Sub
                End If
                ' The sender is txtNum, not this control.
                RaiseEvent ValueChanged(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
