''' <summary>
''' A user control that shows progress by widening an inner fill control, PFore, in proportion to a
''' value. Setting Progress_Value checks the value against the stored minimum and maximum, stores it
''' and recomputes the fill's width. Mouse enter and leave on the control or on its fill, and mouse
''' down on the control, are raised again as the control's own events with the original sender.
''' </summary>
Public Class myProgressBar
#Region "变量定义"
    Private Max As Integer = 100
    Private Min As Integer = 0
    Private _Value As Integer = 0
    Private _SearchItemForm As System.Windows.Forms.UserControl
#End Region

#Region "属性定义"
    '最大值
    <System.ComponentModel.Description("进度条最大值"), System.ComponentModel.Category("Custom Properties")> _
    Public Property Progress_Max() As Integer
        Get
            Return Max
        End Get
        Set(ByVal value As Integer)
            Try
                Max = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    '最小值
    <System.ComponentModel.Description("进度条最小值"), System.ComponentModel.Category("Custom Properties")> _
    Public Property Progress_Min() As Integer
        Get
            Return Min
        End Get
        Set(ByVal value As Integer)
            Try
                Min = value
            Catch ex As Exception

            End Try
        End Set
    End Property

    '值 
    <System.ComponentModel.Description("进度值"), System.ComponentModel.Category("Custom Properties")> _
    Public Property Progress_Value() As Integer
        Get
            Return _Value
        End Get
        Set(ByVal value As Integer)
            Try
                ' Zero hides the fill first; if zero is also in range, the lines below show it
                ' again with a width of zero.
                If value = 0 Then Me.PFore.Visible = False

                ' Out-of-range values return here and leave _Value and the fill width unchanged.
                If value < 0 Or value < Min Or value > Max Then Return

                _Value = value
                Me.PFore.Visible = True

                ' The scale uses only Max, not Min: with Width 202 and Max 100, each unit is 2
                ' pixels, so a value of 50 gives a fill width of 100.
                Dim pixelsPerUnit As Double = (Me.Width - 2) / Max
                Dim barWidth As Double = pixelsPerUnit * value
                ' Wider results are clamped to one pixel less than the control's width.
                If barWidth <= Me.Width Then
                    Me.PFore.Width = CInt(barWidth)
                Else
                    Me.PFore.Width = Me.Width - 1
                End If

            Catch ex As Exception

            End Try
        End Set
    End Property

#End Region

#Region "事件定义"
    Public Event MyMouseEnter(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MyMouseLeave(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MyMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

    Private Sub myProgressBar_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        RaiseEvent MyMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Both the control and its fill are handled, so the pointer triggers these events wherever it
    ''' is over the bar, and sender tells which one raised them.
    ''' </summary>
    Private Sub myProgressBar_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter, PFore.MouseEnter
        RaiseEvent MyMouseEnter(sender, e)
    End Sub

    Private Sub myProgressBar_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseLeave, PFore.MouseLeave
        RaiseEvent MyMouseLeave(sender, e)
    End Sub

#End Region

End Class
