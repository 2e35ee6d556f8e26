' A thin horizontal divider that paints three one-pixel lines across its full width: light, dark,
' then light. The constructor sets the three-pixel height and anchors left and right so the line
' stretches with its parent.
Imports System.Windows.Forms.UserControl

Public Class ctl_line

    Private Sub OnPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics
        Dim P1 As New Pen(Color.FromArgb(50, 50, 50))
        Dim P2 As New Pen(Color.FromArgb(24, 24, 24))
        g.DrawLine(P1, New Point(0, 0), New Point(Me.Width, 0))
        g.DrawLine(P2, New Point(0, 1), New Point(Me.Width, 1))
        g.DrawLine(P1, New Point(0, 2), New Point(Me.Width, 2))
        P1.Dispose()
        P2.Dispose()
    End Sub

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Height = 3
        Me.Width = 700
        Me.Anchor = Windows.Forms.AnchorStyles.Left Or Windows.Forms.AnchorStyles.Right Or Windows.Forms.AnchorStyles.Top
    End Sub

End Class
