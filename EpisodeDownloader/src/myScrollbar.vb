' A custom vertical scrollbar that moves the ScrollBar thumb within this control's height to show
' Value between Min and Max. Value maps to the thumb's Top as Value * (Height - thumb height) /
' Max. Dragging uses the inverse of that mapping, and the wheel goes through the Value setter.
' Dragging writes _value directly and raises only myScroll. The Value setter raises
' myValueChanged, and the wheel handler also raises myMouseWhell. The thumb image switches among
' three resources for the normal, hover and pressed states.
Imports System.ComponentModel
Public Class myScrollbar

    Dim ColorScrollMouseOver As Color = Color.FromArgb(52, 52, 52)
    Dim ColorScrollMouseDown As Color = Color.FromArgb(35, 35, 35)
    Dim ColorScrollNormal As Color = Color.FromArgb(40, 40, 40)
    Dim ColorScrollLineMouseOver As Color = Color.FromArgb(57, 57, 57)
    Dim ColorScrollLineMouseDown As Color = Color.FromArgb(35, 35, 35)
    Dim ColorScrollLineNormal As Color = Color.FromArgb(49, 49, 49)
    Dim _min As Integer = 0
    Dim _max As Integer = 100
    Dim _value As Integer = 0

#Region "事件"
    ''' <summary>
    ''' myScroll comes only from dragging, myValueChanged only from the Value setter, and
    ''' myMouseWhell after each wheel step.
    ''' </summary>
    Event myScroll As EventHandler
    Event myMouseWhell As MouseEventHandler
    Event myValueChanged()
#End Region

#Region "属性"
    <Category("Custom Properties"), Description("最大值")> _
    Public Property Max() As Integer
        Get
            Return _max
        End Get
        Set(ByVal Value As Integer)
            Try
                _max = Value
            Catch ex As Exception
            End Try
        End Set
    End Property

    <Category("Custom Properties"), Description("最小值")> _
    Public Property Min() As Integer
        Get
            Return _min
        End Get
        Set(ByVal Value As Integer)
            Try
                _min = Value
            Catch ex As Exception
            End Try
        End Set
    End Property

    <Category("Custom Properties"), Description("值")> _
    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set(ByVal Value As Integer)
            Try
                ' _value is stored before the range check, so the getter returns an out-of-range
                ' value even though the thumb has not moved.
                _value = Value
                If _value < _min Or _value > _max Then
                    Exit Property
                End If

                ' With Height 200, a thumb 50 high and Max 100, each unit is (200 - 50) / 100 =
                ' 1.5 pixels, so Value 40 puts the thumb's Top at 60.
                Dim perValue As Double = (Me.Height - ScrollBar.Height) / Max
                With ScrollBar
                    ' With _max at 0 the per-unit size is infinite or NaN, so the thumb is pinned
                    ' at the top instead.
                    If _max = 0 Then
                        .Top = 0
                    Else
                        .Top = perValue * _value
                    End If
                    RaiseEvent myValueChanged()
                End With
            Catch ex As Exception

            End Try
        End Set
    End Property
#End Region

#Region "MouseMove 滚动条拖动"
    Private Sub ScrollBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScrollBar.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                With ScrollBar
                    ' e.Y is relative to the thumb, so this centres the thumb under the pointer. A
                    ' thumb at Top 20 and 30 high, with the pointer at Y 25, gives 20 + 25 - 15 =
                    ' 30.
                    Dim Y As Integer = .Top + e.Y - (.Height / 2)
                    ' At either end the thumb is clamped, and the value is updated from the
                    ' clamped position before raising myScroll.
                    If Y <= 0 Then
                        Y = 0
                    End If
                    If Y >= Me.Height - .Height Then
                        Y = Me.Height - .Height
                    End If
                    .Top = Y
                    Dim perValue As Double = (Me.Height - ScrollBar.Height) / Max
                    ' This is the inverse of the setter mapping, rounded to nearest. Top 49 at 0.99
                    ' per unit gives 49.49, so the value becomes 49.
                    _value = Math.Round(.Top / perValue)
                    RaiseEvent myScroll(sender, e)
                End With
            End If
            ' The thumb takes focus after each move, so wheel input also reaches the handler that
            ' listens to ScrollBar.MouseWheel.
            ScrollBar.Focus()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "MouseDown"
    Private Sub ScrollBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScrollBar.MouseDown
        ' Resources 1, 2 and 3 are the normal, hover and pressed images.
        ScrollBar.Image = My.Resources.gundongtiao3
    End Sub
#End Region

#Region "MouseLeave"
    Private Sub ScrollBar_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScrollBar.MouseLeave
        ScrollBar.Image = My.Resources.gundongtiao1
    End Sub
#End Region

#Region "MouseEnter"
    Private Sub ScrollBar_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScrollBar.MouseEnter
        ScrollBar.Image = My.Resources.gundongtiao2
    End Sub
#End Region

#Region "MouseUp"
    Private Sub ScrollBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScrollBar.MouseUp
        ScrollBar.Image = My.Resources.gundongtiao1
    End Sub
#End Region

#Region "进入scrollBar焦点"
    Private Sub myScrollbar_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        ' Taking focus on entry lets wheel input reach this control while the pointer is over it.
        Me.Focus()
    End Sub
#End Region

#Region "鼠标滚动滚动条"
    Private Sub myScrollbar_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel, ScrollBar.MouseWheel
        Try
            With Me
                ' A positive Delta steps up by a fixed 10 units, whatever its size, and the value
                ' is clamped at 0. Other wheel input steps down by 10 and is clamped at Max.
                If e.Delta > 0 Then
                    Dim newValue As Integer = .Value - 10
                    If newValue <= 0 Then
                        .Value = 0
                    Else
                        .Value = newValue
                    End If
                Else
                    Dim newValue As Integer = .Value + 10
                    If newValue >= .Max Then
                        .Value = .Max
                    Else
                        .Value = newValue
                    End If
                End If
            End With
            ' This is raised after Value has already moved the thumb and raised myValueChanged.
            RaiseEvent myMouseWhell(sender, e)
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
