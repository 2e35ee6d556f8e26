''' <summary>
''' Paints a speech-balloon panel: a rounded rectangle with a triangular pointer above or below it,
''' near the right edge, with adjustable colours, border width and corner radius. Each appearance
''' setter and every resize calls Refresh, and the Paint handler then rebuilds the whole shape from
''' the current fields through Draw and the rounded-path helpers. A single timer tick can cancel a
''' linked form through its DialogResult when AutoClose is on.
''' </summary>
Public Class ctl_message_window
    Property Form As Windows.Forms.Form = Nothing
    Property AutoClose As Boolean = True
    ''' <summary>
    ''' Top puts the pointer above the rectangle and Bottom puts it below; Draw paints nothing for
    ''' any other value.
    ''' </summary>
    Dim _orientation As Orientation = Orientation.Top
    ''' <summary>
    ''' Vertical space kept for the pointer; the rectangle's height is the control height minus this
    ''' value minus 2.
    ''' </summary>
    Dim _curveHeight As Integer = 50
    ''' <summary>
    ''' Width of the pointer's base where it meets the rectangle.
    ''' </summary>
    Dim _curveWidth As Integer = 40
    Dim _colorBackground As Color = Color.FromArgb(39, 39, 39)
    Dim _colorBorder As Color = Color.FromArgb(60, 60, 60)
    Dim _cornerRadius As Integer = 5
    ''' <summary>
    ''' Gap between the rectangle's right edge and the right end of the pointer's base; the tip
    ''' leans 10 pixels further right than that end.
    ''' </summary>
    Dim _rightSpace As Integer = 30
    Dim _MyBorderWidth As Integer = 1

    ''' <summary>
    ''' Like every appearance setter below, this stores the value and repaints at once.
    ''' </summary>
    Public Property MyBorderWidth() As Integer
        Get
            Return _MyBorderWidth
        End Get
        Set(ByVal value As Integer)
            _MyBorderWidth = value
            Me.Refresh()
        End Set
    End Property


    Public Property Myorientation() As Orientation
        Get
            Return _orientation
        End Get
        Set(ByVal value As Orientation)
            _orientation = value
            Me.Refresh()
        End Set
    End Property

    Public Property MycurveHeight() As Integer
        Get
            Return _curveHeight
        End Get
        Set(ByVal value As Integer)
            _curveHeight = value
            Me.Refresh()
        End Set
    End Property

    Public Property MycurveWidth() As Integer
        Get
            Return _curveWidth
        End Get
        Set(ByVal value As Integer)
            _curveWidth = value
            Me.Refresh()
        End Set
    End Property

    Public Property MycolorBackground() As Color
        Get
            Return _colorBackground
        End Get
        Set(ByVal value As Color)
            _colorBackground = value
            Me.Refresh()
        End Set
    End Property

    Public Property MycolorBorder() As Color
        Get
            Return _colorBorder
        End Get
        Set(ByVal value As Color)
            _colorBorder = value
            Me.Refresh()
        End Set
    End Property

    Public Property MycornerRadius() As Integer
        Get
            Return _cornerRadius
        End Get
        Set(ByVal value As Integer)
            _cornerRadius = value
            Me.Refresh()
        End Set
    End Property
    Public Property MyrightSpace() As Integer
        Get
            Return _rightSpace
        End Get
        Set(ByVal value As Integer)
            _rightSpace = value
            Me.Refresh()
        End Set
    End Property

    Private Sub Draw(ByVal g As Graphics)
        ' Both drawing objects are disposed when Draw returns.
        Using pen As New Pen(MycolorBorder, Me.MyBorderWidth)
        Using brushBackground As New SolidBrush(MycolorBackground)
        Select Case Myorientation
            Case Orientation.Top
                ' DRAW TOP CURVE
                Dim roundRecLocation As New Point(1, MycurveHeight + 1)
                ' Example with Width 300, Height 150 and the defaults: the rectangle is at (1,51)
                ' with size 298x98, curvePosX is 1+298-40-30 = 229, the tip is at (279,1), and the
                ' base points are (229,52) and (269,52).
                Dim roundRecSize As New Size(Width - 2, Height - MycurveHeight - 2)
                Dim curvePosX As Integer = roundRecLocation.X + roundRecSize.Width - MycurveWidth - MyrightSpace
                Dim curveTopPoint As New Point(curvePosX + Me.MycurveWidth + 10, roundRecLocation.Y - MycurveHeight)
                Dim curveLeftLine As New Point(curvePosX, roundRecLocation.Y + Me.MyBorderWidth)
                Dim curveRightLine As New Point(curvePosX + Me.MycurveWidth, roundRecLocation.Y + Me.MyBorderWidth)
                FillRoundRectangle(g, brushBackground, New Rectangle(roundRecLocation, roundRecSize))
                DrawRoundRectangle(g, pen, New Rectangle(roundRecLocation, roundRecSize))
                Dim ptsTop() As Point = {curveTopPoint, curveLeftLine, curveRightLine}
                ' The triangle is filled after the border is drawn, so it covers the border
                ' segment between its base points and opens the rectangle into the pointer. The
                ' two side lines then stop one border width higher, on the rectangle's top edge.
                g.FillPolygon(brushBackground, ptsTop)
                'left curve line
                g.DrawLine(pen, curveTopPoint, New Point(curveLeftLine.X, curveLeftLine.Y - MyBorderWidth))
                'right curve line
                g.DrawLine(pen, curveTopPoint, New Point(curveRightLine.X, curveRightLine.Y - MyBorderWidth))
            Case Orientation.Bottom
                ' DRAW BOTTOM CURVE
                Dim roundRecLocation As New Point(1, 1)
                ' Same layout, flipped: the rectangle starts at (1,1) and the pointer hangs below
                ' it. With the example sizes the bottom edge is at y 99, the base at y 98 and the
                ' tip at (279,148).
                Dim roundRecSize As New Size(Width - 2, Height - MycurveHeight - 2)
                Dim curvePosX As Integer = roundRecLocation.X + roundRecSize.Width - MycurveWidth - MyrightSpace
                Dim curveTopPoint As New Point(curvePosX + Me.MycurveWidth + 10, roundRecLocation.Y + roundRecSize.Height + MycurveHeight - Me.MyBorderWidth)
                Dim curveLeftLine As New Point(curvePosX, roundRecLocation.Y + roundRecSize.Height - Me.MyBorderWidth)
                Dim curveRightLine As New Point(curvePosX + Me.MycurveWidth, roundRecLocation.Y + roundRecSize.Height - Me.MyBorderWidth)
                FillRoundRectangle(g, brushBackground, New Rectangle(roundRecLocation, roundRecSize))
                DrawRoundRectangle(g, pen, New Rectangle(roundRecLocation, roundRecSize))
                Dim ptsBottom() As Point = {curveTopPoint, curveLeftLine, curveRightLine}
                ' The side lines end one border width lower than the base points, on the
                ' rectangle's bottom edge.
                g.FillPolygon(brushBackground, ptsBottom)
                'left curve line
                g.DrawLine(pen, curveTopPoint, New Point(curveLeftLine.X, curveLeftLine.Y + MyBorderWidth))
                'right curve line
                g.DrawLine(pen, curveTopPoint, New Point(curveRightLine.X, curveRightLine.Y + MyBorderWidth))
        End Select
        End Using
        End Using

    End Sub

    ''' <summary>
    ''' Every repaint runs through Draw using the event's Graphics.
    ''' </summary>
    Private Sub OnPaint(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Draw(e.Graphics)
    End Sub

    Private Sub DrawRoundRectangle(ByVal g As Graphics, _
       ByVal pen As Pen, ByVal rect As Rectangle)
        Using path As Drawing2D.GraphicsPath = _
           CreateRoundedRectanglePath(rect)
            g.DrawPath(pen, path)
        End Using
    End Sub

    Private Sub FillRoundRectangle(ByVal g As Graphics, _
       ByVal brush As Brush, ByVal rect As Rectangle)
        Using path As Drawing2D.GraphicsPath = _
           CreateRoundedRectanglePath(rect)
            g.FillPath(brush, path)
        End Using

    End Sub

    ''' <summary>
    ''' Builds the outline clockwise from the top-left corner. Each corner arc sits in a square
    ''' whose side is twice MycornerRadius and sweeps 90 degrees, starting at 180, 270, 0 and 90.
    ''' GraphicsPath joins each new segment to the previous end point, and CloseFigure links the
    ''' last line back to the first arc.
    ''' </summary>
    Private Function CreateRoundedRectanglePath(ByVal rect As Rectangle) As Drawing2D.GraphicsPath
        Dim cornerRadius = MycornerRadius

        Dim roundedRect As New Drawing2D.GraphicsPath()
        roundedRect.AddArc(rect.X, rect.Y, _
                           cornerRadius * 2, cornerRadius * 2, 180, 90)
        roundedRect.AddLine(rect.X + cornerRadius, rect.Y, _
                            rect.Right - cornerRadius * 2, rect.Y)
        roundedRect.AddArc(rect.X + rect.Width - cornerRadius * 2, _
                           rect.Y, cornerRadius * 2, cornerRadius * 2, _
                           270, 90)
        roundedRect.AddLine(rect.Right, rect.Y + cornerRadius * 2, _
                            rect.Right, rect.Y + rect.Height - _
                            cornerRadius * 2)
        roundedRect.AddArc(rect.X + rect.Width - (cornerRadius * 2), _
                           rect.Y + rect.Height - (cornerRadius * 2), _
                           cornerRadius * 2, cornerRadius * 2, 0, 90)
        roundedRect.AddLine(rect.Right - (cornerRadius * 2), rect.Bottom, _
                            rect.X + (cornerRadius * 2), rect.Bottom)
        roundedRect.AddArc(rect.X, rect.Bottom - (cornerRadius * 2), _
                           cornerRadius * 2, cornerRadius * 2, 90, 90)
        roundedRect.AddLine(rect.X, rect.Bottom - (cornerRadius * 2), _
                            rect.X, rect.Y + (cornerRadius * 2))
        roundedRect.CloseFigure()
        Return roundedRect
    End Function

    ''' <summary>
    ''' The shape depends on Width and Height, so any size change forces a full repaint.
    ''' </summary>
    Private Sub ctl_message_window_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Disabling the timer first makes it act only once. Setting DialogResult on a form shown with
    ''' ShowDialog closes that form, and any exception here is swallowed.
    ''' </summary>
    Private Sub tClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tClose.Tick
        Try
            Me.tClose.Enabled = False
            If Me.AutoClose Then
                If Me.Form IsNot Nothing Then
                    Me.Form.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
