Imports EpisodeDownloader

Public Class StartTests
    <Fact>
    Public Sub MainWindow_LoadRunsToTheEnd()
        ' As My.Application does: the splash first, then the main form, whose Load reports to it.
        Dim splash = EpisodeDownloader.My.MyProject.Forms.frmLoad
        splash.Show()
        Dim main = EpisodeDownloader.My.MyProject.Forms.frmMain
        main.Show()
        UI.Pump(500)
        Assert.Equal("100%  Done", splash.lblProgress.Text)
        ' The panels were filled on the way: the shipped TV list and the embedded show list.
        Assert.Equal(5, main.PanelTV1.Panel_LiveTV.Controls.Count)
        Assert.NotEmpty(Shows.ShowInfos)
        Assert.StartsWith(UserFolder.Home, Config.dirTemp)
        Assert.True(Directory.Exists(Config.dirTemp))
        splash.Close()
    End Sub
End Class
