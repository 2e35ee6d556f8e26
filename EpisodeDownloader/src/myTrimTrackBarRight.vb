''' <summary>
''' Implements a horizontal slider in which a thumb picture, pFore, slides across a background, PBG,
''' and a marker, picRed, follows the thumb's right edge. Setting Value turns the integer into a
''' pixel offset and places both pictures. Dragging with the left button does the reverse: it stores
''' the new value and raises Scroll. Both directions use the same scale, the control width minus the
''' thumb width divided by Max, so the stored value and the thumb position stay in step. The mouse
''' handlers also swap the thumb image as the pointer enters, presses, releases and leaves.
''' </summary>
Public Class myTrimTrackbarRight
    Dim TrackBarValue As Integer = 0
    Dim TrackBarMin As Integer = 0
    Dim TrackBarMax As Integer = 100
    Public Event Scroll As EventHandler
    ''' <summary>
    ''' TrackBar最大值
    ''' </summary>
    <System.ComponentModel.Category("Custom Properties")> _
    <System.ComponentModel.Description("TrackBar最大值")> _
    Public Property Max() As Integer
        Get
            Return TrackBarMax
        End Get
        Set(ByVal value As Integer)
            Try
                TrackBarMax = value
            Catch ex As Exception

            End Try

        End Set
    End Property
    ''' <summary>
    ''' TrackBar最小值
    ''' </summary>
    <System.ComponentModel.Category("Custom Properties")> _
    <System.ComponentModel.Description("TrackBar最小值")> _
    Public Property Min() As Integer
        Get
            Return TrackBarMin
        End Get
        Set(ByVal value As Integer)
            Try
                TrackBarMin = value
            Catch ex As Exception

            End Try

        End Set
    End Property
    ''' <summary>
    ''' TrackBar值
    ''' </summary>
    <System.ComponentModel.Category("Custom Properties")> _
    <System.ComponentModel.Description("TrackBar值")> _
    Public Property Value() As Integer
        Get
            Return TrackBarValue
        End Get
        Set(ByVal value As Integer)
            Dim PixelsPerUnit As Double
            Dim ForePos As Double
            TrackBarValue = value
            ' A value equal to Max skips the scale and pins the thumb flush with PBG's right edge.
            If value = TrackBarMax Then
                pFore.Left = PBG.Left + PBG.Width - pFore.Width
                picRed.Left = PBG.Left + PBG.Width - 1
            Else
                ' With a Width of 210, a thumb 10 wide and Max 100, the scale is 2 pixels per
                ' unit, so a value of 30 gives ForePos 60.
                PixelsPerUnit = (Me.Width - pFore.Width) / TrackBarMax
                ForePos = PixelsPerUnit * value
                ' Offsets past the last thumb position are clamped there, so the thumb never
                ' passes PBG's right edge.
                If ForePos >= PBG.Width - pFore.Width Then
                    pFore.Left = PBG.Left + PBG.Width - pFore.Width
                    picRed.Left = pFore.Left + pFore.Width - 1
                Else
                    pFore.Left = PBG.Left + ForePos
                    picRed.Left = pFore.Left + pFore.Width - 1
                End If
            End If
        End Set
    End Property

    Private Sub pFore_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pFore.MouseDown
        pFore.Image = My.Resources.huakuai3
    End Sub

    Private Sub pFore_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pFore.MouseEnter
        pFore.Image = My.Resources.huakuai2
    End Sub

    Private Sub pFore_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pFore.MouseLeave
        pFore.Image = My.Resources.huakuai1
    End Sub

    Private Sub pFore_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pFore.MouseUp
        pFore.Image = My.Resources.huakuai1
    End Sub

    Private Sub pFore_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pFore.MouseMove
        With Me.pFore
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Subtracting half the thumb width centres the thumb under the cursor.
                Dim PointPos As Integer = sender.Left + e.X - .Width / 2
                ' Positions outside these bounds are ignored rather than clamped, so the thumb and
                ' the value stay where they were.
                If PointPos > (PBG.Left - 1) And PointPos < (PBG.Left + PBG.Width - pFore.Width - 1) Then
                    pFore.Left = PointPos
                    picRed.Left = .Left + .Width

                    Dim PixelsPerUnit As Double
                    PixelsPerUnit = (Me.Width - .Width) / TrackBarMax
                    ' This reverses the setter's scale: with 2 pixels per unit, an offset of 60
                    ' gives 30, and the Double result is rounded into the Integer.
                    TrackBarValue = (PointPos - PBG.Left) / PixelsPerUnit
                    RaiseEvent Scroll(sender, e)  '激活事件
                End If
            End If
        End With
    End Sub

End Class
