''' <summary>
''' The splash screen. My.Application creates it on the main thread and runs it on a thread of its
''' own, while frmMain_Load reports its steps through ShowProgress.
''' </summary>
Public Class frmLoad

    Private Delegate Sub delegateShowProgress(ByVal content As String)

    Public Sub New()
        InitializeComponent()
        ' The start image follows the product, the way frmMain picks its banner.
        Select Case App.Name
            Case "Episode Downloader"
                Me.BackgroundImage = My.Resources.start_episode
            Case "YouTube Downloader Suite"
                Me.BackgroundImage = My.Resources.start_youtube
            Case "Video Downloader Suite"
                Me.BackgroundImage = My.Resources.start_video
        End Select
        Me.Text = App.Name
    End Sub

    ''' <summary>
    ''' Called from the main thread; the label belongs to the splash thread, so the text is passed
    ''' on with BeginInvoke. Once the splash has closed there is nothing left to show.
    ''' </summary>
    Public Sub ShowProgress(ByVal content As String)
        Try
            If Me.IsDisposed Then Exit Sub
            If Me.InvokeRequired Then
                Me.BeginInvoke(New delegateShowProgress(AddressOf ShowProgress), content)
            Else
                lblProgress.Text = content
                lblProgress.Refresh()
            End If
        Catch ex As InvalidOperationException
            ' The splash closed between the check and BeginInvoke.
        End Try
    End Sub

End Class
