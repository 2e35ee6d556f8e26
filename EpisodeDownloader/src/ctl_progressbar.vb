''' <summary>
''' Draws a custom progress bar: a one-pixel shaded border plus a solid green fill whose width
''' follows Value. Raising Value paints only the longer fill straight onto the control. Lowering it
''' invalidates the control so the Paint handler redraws the border and then reassigns Value to
''' paint the shorter fill. Mouse down, enter and leave are re-raised as the My* events with the
''' same sender and arguments.
''' </summary>
Public Class ctl_progressbar

    Public Event MyMouseEnter(sender As Object, e As EventArgs)
    Public Event MyMouseLeave(sender As Object, e As EventArgs)
    Public Event MyMouseDown(sender As Object, e As MouseEventArgs)

#Region "Properties"

    Private _max As Integer = 100
    ''' <summary>
    ''' Each bound is checked against the other's current value, so order of assignment matters:
    ''' from the defaults 0..100, setting Min to 150 throws, but setting Max to 200 first and then
    ''' Min to 150 works.
    ''' </summary>
    Public Property Max() As Integer
        Get
            Return _max
        End Get
        Set(ByVal value As Integer)
            If value > Min Then
                _max = value
            Else
                Throw New Exception("Max must grate than Min")
            End If
        End Set
    End Property

    Private _min As Integer = 0
    Public Property Min() As Integer
        Get
            Return _min
        End Get
        Set(ByVal value As Integer)
            If value < Max Then
                _min = value
            Else
                Throw New Exception("Min must less than Max")
            End If
        End Set
    End Property

    Private _value As Integer = 0
    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set(ByVal value As Integer)
            ' Any exception from drawing, such as a zero Max, is swallowed, so the fill is
            ' silently skipped while _value is still updated.
            Try
                ' A smaller value repaints the whole bar, so the longer fill does not stay.
                If value < _value Then
                    _value = value
                    Me.Invalidate()
                    Exit Property
                End If
                ' From here the fill is drawn over what is already shown, without clearing; only a
                ' growing bar can be drawn this way.
                _value = value

                'Graphics Data
                Dim X As Integer = 1
                Dim Y As Integer = 1
                Dim W As Integer = Me.Width - 2
                Dim H As Integer = Me.Height - 2
                ' The fill width is Value times W/Max; with Width 202 and Max 100, W is 200, Ratio
                ' is 2, and Value 30 fills 60 pixels.
                Dim Ratio As Double = W / Me.Max
                Dim brush As New SolidBrush(Color.FromArgb(82, 152, 4))
                Dim Graphics As Graphics = Me.CreateGraphics
                Dim Num As Double = Ratio * value
                ' A Value above Max would overrun the border, so the fill is capped at the inner
                ' width.
                If Num > W Then Num = W
                Graphics.FillRectangle(brush, New RectangleF(X, Y, CSng(Num), H))
                brush.Dispose()
                Graphics.Dispose()
            Catch ex As Exception
            End Try
        End Set
    End Property

#End Region

    Private Sub OnPaint() Handles MyBase.Paint
        Dim Graphics As Graphics = Me.CreateGraphics
        Dim W As Integer = Me.Width
        Dim H As Integer = Me.Height

        'Gradient Colors
        Dim C1 = Color.FromArgb(5, 6, 6)
        Dim C2 = Color.FromArgb(9, 10, 11)
        Dim C3 = Color.FromArgb(30, 33, 34)
        Dim C4 = Color.FromArgb(75, 77, 78)
        Dim C5 = Color.FromArgb(79, 81, 82)
        Dim C6 = Color.FromArgb(46, 49, 49)
        Dim C7 = Color.FromArgb(12, 14, 15)

        'Draw BG

        Dim b1 As New SolidBrush(C1)
        ' The seven fills shade the top edge, left edge, the corners and the bottom and right
        ' edges, leaving the inside untouched.
        Graphics.FillRectangle(b1, New RectangleF(0, 0, W - 1, 1))

        Dim b2 As New SolidBrush(C2)
        Graphics.FillRectangle(b2, New RectangleF(0, 1, 1, H - 2))

        Dim b3 As New SolidBrush(C3)
        Graphics.FillRectangle(b3, New RectangleF(0, H - 1, 1, 1))


        Dim b4 As New SolidBrush(C4)
        Graphics.FillRectangle(b4, New RectangleF(1, H - 1, W - 2, 1))

        Dim b5 As New SolidBrush(C5)
        Graphics.FillRectangle(b5, New RectangleF(W - 1, H - 1, 1, 1))

        Dim b6 As New SolidBrush(C6)
        Graphics.FillRectangle(b6, New RectangleF(W - 1, 1, 1, H - 2))

        Dim b7 As New SolidBrush(C7)
        Graphics.FillRectangle(b7, New RectangleF(W - 1, 0, 1, 1))

        b1.Dispose()
        b2.Dispose()
        b3.Dispose()
        b4.Dispose()
        b5.Dispose()
        b6.Dispose()
        b7.Dispose()
        Graphics.Dispose()

        ' Assigning Value to itself takes the non-decreasing path of the setter, repainting the
        ' fill that the Paint cycle cleared.
        Me.Value = Me.Value
    End Sub

    Private Sub myProgressBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' The original sender is passed through unchanged.
        RaiseEvent MyMouseDown(sender, e)
    End Sub

    Private Sub myProgressBar_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        RaiseEvent MyMouseEnter(sender, e)
    End Sub
    Private Sub myProgressBar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        RaiseEvent MyMouseLeave(sender, e)
    End Sub
End Class
