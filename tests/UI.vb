<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: AssemblyFixture(GetType(UserFolder))>

''' <summary>
''' The program keeps its settings and caches under the user's data folder: the tests give it a
''' folder of their own, before any test touches the program.
''' </summary>
Public Class UserFolder
    Public Shared ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "ed-tests-" & Process.GetCurrentProcess().Id)

    Public Sub New()
        Directory.CreateDirectory(Home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Home, "config"))
    End Sub
End Class

''' <summary>The forms run on the test's thread, which handles their messages here.</summary>
Public Module UI
    ''' <summary>Runs ffmpeg with args (its test sources make the media) and waits for it.</summary>
    Public Sub Ffmpeg(ByVal args As String)
        Using p = Process.Start(New ProcessStartInfo("ffmpeg", "-loglevel error -y " & args) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>Handles the window messages for the given time, or until the condition holds.</summary>
    Public Function Pump(ByVal milliseconds As Integer, Optional ByVal until As Func(Of Boolean) = Nothing) As Boolean
        Dim watch = Stopwatch.StartNew()
        Do While watch.ElapsedMilliseconds < milliseconds
            System.Windows.Forms.Application.DoEvents()
            If until IsNot Nothing AndAlso until() Then Return True
            Threading.Thread.Sleep(10)
        Loop
        Return until IsNot Nothing AndAlso until()
    End Function
End Module
