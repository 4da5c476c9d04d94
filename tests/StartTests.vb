Namespace PRIMA
Public Class StartTests
    Private Shared ReadOnly InstallDir As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>
    ''' Runs exe from the test's install folder under mono, with workDir as the working directory.
    ''' The test fails unless the process exits within 60 seconds, and its exit code is returned.
    ''' </summary>
    Private Shared Function RunMono(ByVal exe As String, ByVal workDir As String) As Integer
        Dim info As New ProcessStartInfo("mono", """" + Path.Combine(InstallDir, exe) + """")
        info.WorkingDirectory = workDir
        info.UseShellExecute = False
        Using p As Process = Process.Start(info)
            Assert.True(p.WaitForExit(60000))
            Return p.ExitCode
        End Using
    End Function

    Private Shared Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    <Fact>
    Public Sub Launcher_started_elsewhere_starts_PRIMA_in_the_install_folder()
        Dim db As String = Path.Combine(InstallDir, "PRIMA_DB.sqlite")
        ' The old database is deleted first, so its reappearance shows the launched program
        ' created it.
        File.Delete(db)

        ' The launcher runs from an unrelated folder and must exit with 0. The database may appear
        ' later, so it is polled for up to 30 seconds in 200 ms steps.
        Assert.Equal(0, RunMono("PRIMALauncher.exe", NewFolder()))

        Dim waited As Integer = 0
        Do Until File.Exists(db) OrElse waited >= 30000
            Threading.Thread.Sleep(200)
            waited += 200
        Loop
        Assert.True(File.Exists(db))
    End Sub

    <Fact>
    Public Sub PRIMA_opens_and_closes_its_database_in_the_working_directory()
        Dim dir As String = NewFolder()

        ' Run directly, PRIMA must create its database in the working directory rather than the
        ' install folder.
        Assert.Equal(0, RunMono("PRIMA.exe", dir))

        Assert.True(File.Exists(Path.Combine(dir, "PRIMA_DB.sqlite")))
    End Sub
End Class
End Namespace
