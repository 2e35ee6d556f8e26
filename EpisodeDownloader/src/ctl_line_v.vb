' A thin vertical divider that paints three one-pixel lines down its full height: light, dark,
' then light. The constructor sets the three-pixel width and anchors top and bottom so the line
' stretches with its parent.
Imports System.Windows.Forms.UserControl

Public Class ctl_line_v

    Private Sub OnPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics
        Dim P1 As New Pen(Color.FromArgb(50, 50, 50))
        Dim P2 As New Pen(Color.FromArgb(24, 24, 24))
        g.DrawLine(P1, New Point(0, 0), New Point(0, Me.Height))
        g.DrawLine(P2, New Point(1, 0), New Point(1, Me.Height))
        g.DrawLine(P1, New Point(2, 0), New Point(2, Me.Height))
        P1.Dispose()
        P2.Dispose()
    End Sub

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Height = 200
        Me.Width = 3
        Me.Anchor = Windows.Forms.AnchorStyles.Left Or Windows.Forms.AnchorStyles.Bottom Or Windows.Forms.AnchorStyles.Top
    End Sub

End Class
