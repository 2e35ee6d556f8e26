' Turns a text box and two image buttons into an integer spinner whose current number lives in the
' text box, bounded by Min and Max and stepped by Increment. The buttons read Value, add or
' subtract Increment and write the result back through the Value setter, which drops out-of-range
' results, then enable or disable themselves at the limits. Typing passes through KeyPress, which
' filters characters, and KeyUp, which clamps the text and resets the buttons. Any text change
' that lands in range raises ValueChanged.
<System.ComponentModel.DefaultEvent("ValueChanged")> _
Partial Public Class ctl_numeric_up_down

    Private Enum Dir
        up = 0
        down = 1
    End Enum

    Public Event ValueChanged As EventHandler

#Region "Properties"

    Private _type As Dir = Dir.up
    Private _value As Integer = 0
    Private _max As Integer = 9999
    Private _min As Integer = 0

#End Region

#Region "Props"

    Public Property Min() As Integer
        Get
            Return _min
        End Get
        Set(value As Integer)
            _min = value
        End Set
    End Property

    Public Property Max() As Integer
        Get
            Return _max
        End Get
        Set(value As Integer)
            _max = value
        End Set
    End Property

    ''' <summary>
    ''' Read from the text box rather than _value, so typed digits count; the trimmed text is
    ''' converted to Integer on return, and empty or non-numeric text reads as Min.
    ''' </summary>
    Public Property Value() As Integer
        Get
            If Not IsNumeric(txtNum.Text.Trim) Then Return Min
            Return txtNum.Text.Trim
        End Get
        Set(value As Integer)
            _value = value
            ' An out-of-range assignment is dropped without changing the text or raising an error,
            ' so the getter keeps returning the old number while _value holds the rejected one.
            If _value > _max Or _value < _min Then
                Exit Property
            End If
            txtNum.Text = _value
        End Set
    End Property

    Public Property Increment As Integer = 1

#End Region

#Region "Buttons' MouseEvents"

    ''' <summary>
    ''' Each button swaps among three images: the 3 image while pressed, the 2 image while hovered,
    ''' and the 1 image when the pointer leaves or the button is released.
    ''' </summary>
    Private Sub btnDown_MouseDown(sender As Object, e As MouseEventArgs) Handles btnDown.MouseDown
        btnDown.Image = My.Resources.updown_down3
        _type = Dir.down
    End Sub

    Private Sub btnDown_MouseEnter(sender As Object, e As EventArgs) Handles btnDown.MouseEnter
        btnDown.Image = My.Resources.updown_down2
    End Sub

    Private Sub btnDown_MouseLeave(sender As Object, e As EventArgs) Handles btnDown.MouseLeave
        btnDown.Image = My.Resources.updown_down1
    End Sub

    Private Sub btnDown_MouseUp(sender As Object, e As MouseEventArgs) Handles btnDown.MouseUp
        btnDown.Image = My.Resources.updown_down1
    End Sub

    Private Sub btnUp_MouseDown(sender As Object, e As MouseEventArgs) Handles btnUp.MouseDown
        btnUp.Image = My.Resources.updown_up3
        _type = Dir.up
    End Sub

    Private Sub btnUp_MouseEnter(sender As Object, e As EventArgs) Handles btnUp.MouseEnter
        btnUp.Image = My.Resources.updown_up2
    End Sub

    Private Sub btnUp_MouseLeave(sender As Object, e As EventArgs) Handles btnUp.MouseLeave
        btnUp.Image = My.Resources.updown_up1
    End Sub

    Private Sub btnUp_MouseUp(sender As Object, e As MouseEventArgs) Handles btnUp.MouseUp
        btnUp.Image = My.Resources.updown_up1
    End Sub

#End Region

    Public Sub SelectAllText()
        txtNum.SelectAll()
    End Sub

#Region "Buttons' Clicking"

    Private Sub btnUp_Click(sender As System.Object, e As System.EventArgs) Handles btnUp.Click
        ' The sum goes through the setter, so a step past Max is dropped: with Max 9999 and
        ' Increment 2, 9998 + 2 = 10000 is ignored, Value stays 9998, and the up button stays
        ' enabled because 9998 is not Max.
        Value = Value + Increment
        btnDown.Enabled = True
        If Value = Max Then
            btnUp.Enabled = False
        Else
            btnUp.Enabled = True
        End If
    End Sub

    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        Value = Value - Increment
        btnUp.Enabled = True
        If Value = Min Then
            btnDown.Enabled = False
        Else
            btnDown.Enabled = True
        End If
    End Sub

#End Region

#Region "Textbox"

    ''' <summary>
    ''' Only digit and control characters get through, so minus signs and decimal points can't be typed.
    ''' </summary>
    Private Sub txtNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNum.KeyPress
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtNum_KeyUp(sender As Object, e As KeyEventArgs) Handles txtNum.KeyUp
        ' The trimmed text stays a String and is compared numerically with Min and Max through
        ' implicit conversion, so "12000" with Max 9999 counts as above Max.
        Dim _num As String = txtNum.Text.Trim
        ' Empty or non-numeric text, for example after deleting every digit, is replaced with Min
        ' and the button states are left as they were.
        If Not IsNumeric(_num) Then
            txtNum.Text = Min
            Exit Sub
        End If
        ' All three checks use the text read before any reset, so after clamping to Min or Max the
        ' in-range branch is skipped and the buttons are set by the clamping branch instead.
        If _num < Min Then
            txtNum.Text = Min
            btnDown.Enabled = False
            btnUp.Enabled = True
        End If
        If _num > Max Then
            txtNum.Text = Max
            btnDown.Enabled = True
            btnUp.Enabled = False
        End If
        If _num >= Min And _num <= Max Then
            btnDown.Enabled = _num > Min
            btnUp.Enabled = _num < Max
        End If
    End Sub

    Private Sub txtNum_TextChanged(sender As Object, e As EventArgs) Handles txtNum.TextChanged
        ' Any exception from the conversions or comparisons is caught and dropped, so in that case
        ' no event fires.
        Try
            Dim _num As String = txtNum.Text.Trim
            ' Text written by the Value setter or by the clamping in txtNum_KeyUp also arrives
            ' here, so those changes raise ValueChanged too when in range; the sender passed on is
            ' the text box, not this control.
            If _num = "" Then Exit Sub
            If IsNumeric(_num) Then
                If _num >= Min And _num <= Max Then
                    RaiseEvent ValueChanged(sender, e)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
