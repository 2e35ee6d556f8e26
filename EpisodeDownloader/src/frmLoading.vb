''' <summary>
''' Small borderless "loading" window the panels show over frmMain while they work. It is shown
''' without taking the focus from its owner.
''' </summary>
Public Class frmLoading

    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    Private Sub frmLoading_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblLoading.Text = Lang.commLoading & "..."
    End Sub

End Class
