' A horizontal bar control whose fill is the child panel PFore, sized in proportion to Value over
' Max. Pressing the mouse, dragging with the left button and releasing it each turn the pointer's
' x position into a value and assign it through Value. The Value setter rejects numbers outside
' Min and Max and resizes PFore. Only a release raises myScroll, so a listener hears once per
' click or drag, not on every move.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Public Class myTrackBar
    Private _value As Integer = 0 '值
    Private _max As Integer = 100 '最大值
    Private _min As Integer = 0  '最小值

    Public Event myScroll As EventHandler


    <CategoryAttribute("Custom Properties"), _
    DescriptionAttribute("最大值")> _
    Public Property Max() As Integer '最大值属性
        Get
            Return _max
        End Get
        Set(ByVal value As Integer)
            Try
                _max = value
            Catch ex As Exception
            End Try
        End Set
    End Property

    <DescriptionAttribute("最小值"), _
    CategoryAttribute("Custom Properties")> _
    Public Property Min() As Integer '最小值属性
        Get
            Return _min
        End Get
        Set(ByVal value As Integer)
            Try
                _min = value
            Catch ex As Exception
                'ingore
            End Try


        End Set
    End Property


    <CategoryAttribute("Custom Properties"), _
    DescriptionAttribute("值")> _
    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set(ByVal value As Integer)
            Try
                If value < _min Or value > _max Then Return ' 若是设置值不在最大与小值之间则返回
                _value = value
                ' A zero value hides the fill and returns before any width is worked out, so PFore
                ' keeps its last width while it is hidden.
                If _value = 0 Then
                    PFore.Visible = False
                    Return
                Else
                    PFore.Visible = True
                End If

                ' Width minus 2 leaves one pixel at each edge, and the scale divides by _max
                ' alone, so the fill is measured from zero, not from Min. For example, Width 202
                ' and Max 100 give 2 pixels per unit, so Value 50 makes PFore 100 pixels wide.
                Dim PixelsPerUnit As Double = (Me.Width - 2) / _max
                Dim BarWidth As Double = PixelsPerUnit * value

                ' Within one pixel of the full inner width, the fill snaps to exactly Width minus
                ' 2, so rounding never leaves a gap at the end.
                If Math.Abs(BarWidth - (Me.Width - 2)) <= 1 Then
                    PFore.Width = Me.Width - 2
                Else
                    PFore.Width = PixelsPerUnit * value
                End If

            Catch ex As Exception
                'ingore
            End Try

        End Set
    End Property



    Private canMove As Boolean = False 'TrackBar的按钮是否被卓起来
    Private Sub myTrackBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, PFore.MouseDown

        Dim x As Integer = e.X
        ' The pointer's x maps linearly onto 0 to _max and is rounded to an Integer: Width 200,
        ' Max 100 and x 150 give 75.
        Dim v As Integer = x * _max / Me.Width
        If v <= _max Then
            Me.Value = v
        End If
    End Sub

    Private Sub myTrackBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, PFore.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim x As Integer = e.X
            Dim v As Integer = x * _max / Me.Width
            If v >= _min And v <= _max Then
                Me.Value = v
            End If
        End If

    End Sub

    Private Sub myTrackBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, PFore.MouseUp
        Dim x As Integer = e.X
        Dim v As Integer = x * _max / Me.Width
        If v >= _min And v <= _max Then
            Me.Value = v
        End If
        ' This is raised on every release, even when the setter turned v away, and the sender is
        ' either this control or PFore.
        RaiseEvent myScroll(sender, e)
    End Sub
End Class
