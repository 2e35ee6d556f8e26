' Shows a player progress bar whose inner panel PFore widens in proportion to Value over Max. Each
' repaint draws a one-pixel border and then reassigns Value, so the fill width is recomputed from
' the current control width. Pressing, dragging and releasing on either the control or PFore turn
' the cursor X into a value through the Value setter. Only the release raises Scroll, so listeners
' get the final position rather than every step of a drag.
Imports System.ComponentModel

<DefaultEvent("Scroll")> _
     Public Class ctl_player_trackbar
    Dim _value As Integer = 0

    Public Event Scroll As EventHandler

    Public Property Max As Integer = 100
    Public Property Min As Integer = 0

    Dim canMove As Boolean = False


    ''' <summary>
    ''' Each edge gets its own shade as a one-pixel strip: top row, left column, bottom-left corner,
    ''' bottom row, bottom-right corner, right column and top-right corner.
    ''' </summary>
    Private Sub OnPaint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = CreateGraphics()
        Dim W As Integer = Width
        Dim H As Integer = Height

        Dim Color1 As Color = Color.FromArgb(5, 6, 6)
        Dim Color2 As Color = Color.FromArgb(9, 10, 11)
        Dim Color3 As Color = Color.FromArgb(30, 33, 34)
        Dim Color4 As Color = Color.FromArgb(75, 77, 78)
        Dim Color5 As Color = Color.FromArgb(79, 81, 82)
        Dim Color6 As Color = Color.FromArgb(46, 49, 49)
        Dim Color7 As Color = Color.FromArgb(12, 14, 15)

        Dim B1 As New SolidBrush(Color1)
        g.FillRectangle(B1, New RectangleF(0, 0, W - 1, 1))

        Dim B2 As New SolidBrush(Color2)
        g.FillRectangle(B2, New RectangleF(0, 1, 1, H - 2))

        Dim B3 As New SolidBrush(Color3)
        g.FillRectangle(B3, New RectangleF(0, H - 1, 1, 1))

        Dim B4 As New SolidBrush(Color4)
        g.FillRectangle(B4, New RectangleF(1, H - 1, W - 2, 1))

        Dim B5 As New SolidBrush(Color5)
        g.FillRectangle(B5, New RectangleF(W - 1, H - 1, 1, 1))

        Dim B6 As New SolidBrush(Color6)
        g.FillRectangle(B6, New RectangleF(W - 1, 1, 1, H - 2))

        Dim B7 As New SolidBrush(Color7)
        g.FillRectangle(B7, New RectangleF(W - 1, 0, 1, 1))

        B1.Dispose()
        B2.Dispose()
        B3.Dispose()
        B4.Dispose()
        B5.Dispose()
        B6.Dispose()
        B7.Dispose()
        g.Dispose()

        ' Reassigning the same value reruns the setter, so PFore's width follows any change in the
        ' control's width.
        Value = Value
    End Sub

    Property Value() As Integer
        Get

            Return _value
        End Get
        Set(ByVal value As Integer)
            Try

                _value = value
                ' An out-of-range value is still kept in _value, but the setter returns before
                ' PFore is resized.
                If _value < _Min Or _value > _Max Then Exit Property
                If _value = 0 Then
                    PFore.Visible = False
                Else
                    PFore.Visible = True
                    ' W / Maxpoint
                    Dim ProFore_Calc As Double = (Me.Width - 2) / _Max

                    ' ProFore_Calc * sliderValue 
                    Dim ProFore_Width As Double = ProFore_Calc * value

                    ' A width within one pixel of the inner width is set to exactly that width.
                    ' For example, Max 3 on a 102-wide control gives 100/3 pixels per unit, so
                    ' value 3 fills the full 100 pixels even if the floating-point product falls
                    ' just short.
                    If System.Math.Abs(ProFore_Width - (Me.Width - 2)) <= 1 Then
                        PFore.Width = Me.Width - 2
                    Else
                        PFore.Width = ProFore_Calc * value
                    End If

                End If
            Catch ex As Exception

            End Try
        End Set
    End Property
    Private Sub myTrackBar_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PFore.MouseDown, MyBase.MouseDown
        Dim ev As Integer = e.X
        ' e.X is relative to whichever control raised the event, and the Double quotient is
        ' rounded into an Integer. For example, X 101 on a 202-wide control with Max 100 gives 50.
        Dim newValue As Integer = (ev * _Max) / Me.Width
        If newValue > _Max Then
            Exit Sub
        End If
        Value = newValue
    End Sub

    Private Sub myTrackBar_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PFore.MouseMove, MyBase.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim ev As Integer = e.X
            Dim newValue As Integer = (ev * _Max) / Me.Width
            If newValue > _Max Then
                Exit Sub
            End If
            Value = newValue
        End If
    End Sub

    Private Sub myTrackBar_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PFore.MouseUp, MyBase.MouseUp
        Dim ev As Integer = e.X
        Dim newValue As Integer = (ev * _Max) / Me.Width
        ' Unlike press and drag, release clamps low positions to Min, and it raises Scroll even
        ' when the value was not applied.
        If newValue < _Min Then newValue = _Min
        If newValue <= _Max Then
            Value = newValue
        End If
        RaiseEvent Scroll(sender, e)
    End Sub
End Class
