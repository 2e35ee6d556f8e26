''' <summary>
''' Shows a video's file name, then the duration and resolution that MyPlayer1 reports once it has
''' loaded the file, and starts playback; StopPlay stops it again.
''' </summary>
Public Class PanelPlayer
    Sub LoadVideo(ByVal fileName As String)
        lblTitle.Text = IO.Path.GetFileName(fileName)
        MyPlayer1.LoadVideo(fileName)
        With Me
            .lblDuration.Text = "Duration:" & Me.MyPlayer1.VideoDuration
            .lblResolution.Text = "Resolution:" & Me.MyPlayer1.VideoResolution
        End With
        MyPlayer1.UC_VideoPlayer1.Play()
    End Sub

    Sub StopPlay()
        MyPlayer1.StopPlay()
    End Sub


End Class
