' Shows a volume level from 0 to 10 as the width of Panel1 inside the control, and raises Scroll
' when the mouse is released over it.
Imports System.ComponentModel

<DefaultEvent("Scroll")> _
Public Class myVolume
    Public Event Scroll As EventHandler

    Dim ColorVolumeEnable As Color = Color.FromArgb(82, 152, 4)
    Dim ColorVolumeDisable As Color = Color.FromArgb(63, 67, 68)

    Private _value As Integer = 10
    Public Property Value As Integer
        Get
            Return _value
        End Get
        Set(ByVal value As Integer)
            _value = value
            If value > 10 Then value = 10
            If _value = 0 Then
                Panel1.Visible = False
            Else
                Panel1.Visible = True
                ' The inner width is split into ten steps. A 102-wide control gives 10 pixels per
                ' step, so value 5 draws a 50-pixel bar.
                Dim PixelsPerStep As Double = (Me.Width - 2) / 10
                Dim BarWidth As Double = PixelsPerStep * value
                If Math.Abs(BarWidth - (Me.Width - 2)) <= 1 Then
                    Panel1.Width = Me.Width - 2
                Else
                    Panel1.Width = PixelsPerStep * value
                End If
            End If
        End Set
    End Property

    Private Sub myVolume_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With Panel1
            .Cursor = Cursors.Hand
        End With
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub myVolume_MouseUP(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseUp, MyBase.MouseUp
        With Panel1
            ' Only releases at or left of the right edge change the level and raise Scroll, and a
            ' negative X counts as zero.
            If e.X <= Me.Width Then
                .Visible = True
                .Width = Math.Max(e.X, 0)
                ' Convert.ToInt32 rounds X / 4.1 to a step, for example X 41 gives 10. The setter
                ' then resizes the panel to that step, replacing the raw width set just above.
                Value = Convert.ToInt32(Math.Max(e.X, 0) / 4.1)
                RaiseEvent Scroll(sender, e)
            End If

        End With
    End Sub
End Class
