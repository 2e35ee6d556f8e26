''' <summary>
''' Read-only viewer for a log text, e.g. the player output frmEditVideo shows.
''' </summary>
Public Class frmLog

    Public Property Log() As String
        Get
            Return txtLog.Text
        End Get
        Set(ByVal value As String)
            txtLog.Text = value
            ' Caret at the end so the newest lines are in view.
            txtLog.Select(txtLog.TextLength, 0)
            txtLog.ScrollToCaret()
        End Set
    End Property

    Private Sub frmLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.logo
    End Sub

End Class
