' A custom slider built from pictures: the thumb pFore moves inside PBG, with picRed kept flush
' against its left edge. The Value setter turns a number into a thumb position. A left-button drag
' does the reverse, stores the number and raises this control's own Scroll event. Both directions
' use the same pixels-per-unit scale.
Imports System.Windows.Forms

Public Class myTrimTrackbarLeft
    ''' <summary>
    ''' These fields hold the state behind Value, Min and Max.
    ''' </summary>
    Private TrackBarValue As Integer = 0
    Private TrackBarMin As Integer = 0
    Private TrackBarMax As Integer = 100
    Public Shadows Event Scroll As EventHandler
#Region "自定义属性"
    <System.ComponentModel.Description("TrackBar最大值"), System.ComponentModel.Category("Custom Properties")> Public Shadows Property Max() As Integer
        Get
            Return TrackBarMax
        End Get
        Set(ByVal kValue As Integer)
            Try
                TrackBarMax = kValue
            Catch ex As Exception
            End Try
        End Set
    End Property
    <System.ComponentModel.Description("TrackBar最小值"), System.ComponentModel.Category("Custom Properties")> Public Shadows Property Min() As Integer
        Get
            Return TrackBarMin
        End Get
        Set(ByVal kValue As Integer)
            Try
                TrackBarMin = kValue
            Catch ex As Exception
            End Try
        End Set
    End Property
    <System.ComponentModel.Description("TrackBar值"), System.ComponentModel.Category("Custom Properties")> Public Shadows Property Value() As Integer
        Get
            Return TrackBarValue
        End Get
        Set(ByVal Value As Integer)
            TrackBarValue = Value
            If Value = 0 Then
                pFore.Left = PBG.Left
                picRed.Left = PBG.Left - picRed.Width + 1
            Else
                ' Scale example: Width 200 and a 20-pixel thumb give 180 pixels of travel; with
                ' Max 100 that is 1.8 pixels per unit, so Value 50 puts the thumb 90 pixels right
                ' of PBG.Left.
                Dim travel = (Me.Width - pFore.Width)
                Dim pixelsPerUnit As Double = travel / TrackBarMax
                Dim thumbOffset = pixelsPerUnit * Value
                ' Values at or above Max pin the thumb to the right end of PBG.
                If Value >= TrackBarMax Then
                    pFore.Left = PBG.Left + PBG.Width - pFore.Width
                    picRed.Left = pFore.Left - picRed.Width + 1
                    Exit Property
                End If
                pFore.Left = PBG.Left + thumbOffset
                picRed.Left = pFore.Left - picRed.Width + 1
            End If
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Pressing, hovering over and leaving or releasing the thumb each show a different image.
    ''' </summary>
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
        With pFore
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' e.X is measured inside the thumb, so adding its Left gives the cursor position
                ' in this control; subtracting half the thumb width centers the thumb on the
                ' cursor.
                Dim newLeft As Integer = sender.Left + e.X - .Width / 2
                ' A drag past either end of PBG is ignored and the thumb stays where it is.
                If newLeft <= PBG.Left - 1 Or newLeft >= PBG.Left + PBG.Width - pFore.Width - 1 Then Exit Sub
                pFore.Left = newLeft
                picRed.Left = .Left - picRed.Width

                Dim travel = Me.Width - .Width
                Dim pixelsPerUnit As Double = travel / TrackBarMax
                Dim thumbOffset As Double = newLeft - PBG.Left
                ' This inverts the setter's scale: with 1.8 pixels per unit, an offset of 90 gives
                ' 50, and fractions are rounded.
                TrackBarValue = Convert.ToInt64(thumbOffset / pixelsPerUnit)
                RaiseEvent Scroll(sender, e)
            End If
        End With
    End Sub


End Class
