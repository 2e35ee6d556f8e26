''' <summary>
''' Shows a local HTML page from the application's feature folder in a 700 by 650 window, and on OK
''' stores whether it should keep being shown.
''' </summary>
Public Class frmNewFeature
    Private Sub btnOK_MyClick() Handles btnOK.MyClick
        ' Ticking the box sets ShowFeature to False.
        Config.ShowFeature = Not ckDontShow.Checked
        Me.Close()
    End Sub

    Private Sub frmNewFeature_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim url As String
        url = "file:///" & Application.StartupPath & "/feature/feature.html"
        Me.WebBrowser1.Navigate(url)
        Me.Size = New Size(700, 650)

        MyForm1.Size = Me.Size
    End Sub

    Private Sub GoToHomePageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenWebsite(App.WebSupport)
    End Sub
End Class
