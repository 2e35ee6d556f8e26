''' <summary>
''' Background box the designers place behind a group of settings: a grooved 1 px frame, light
''' then dark, like ctl_line. It holds no children; the labels drawn over it are its siblings.
''' </summary>
Public Class ctl_panel

    Private Sub ctl_panel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics
        Using P1 As New Pen(Color.FromArgb(50, 50, 50)), P2 As New Pen(Color.FromArgb(24, 24, 24))
            g.DrawRectangle(P1, 0, 0, Me.Width - 2, Me.Height - 2)
            g.DrawRectangle(P2, 1, 1, Me.Width - 2, Me.Height - 2)
        End Using
    End Sub

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Anchored panels grow with their parent, so the whole frame is painted again.
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

End Class
