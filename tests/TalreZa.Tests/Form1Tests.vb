' Starts the built TalreZa.exe under Mono, as a user starts it, in a folder of its own.
' Needs an X display (xvfb-run), MONO_IOMAP=all and xdotool.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
        For Each file In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    Private Function Start(program As String, arguments As String) As Process
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .WorkingDirectory = folder}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

    ' Waits until a window titled TalreZa is shown, for ten seconds at most.
    Private Function WindowShown() As Boolean
        Dim search = Start("timeout", "10 xdotool search --sync --onlyvisible --name ^TalreZa$")
        search.WaitForExit()
        Return search.ExitCode = 0
    End Function

    Private Function Bat(target As String) As String
        Return "start """" """ & folder & "\" & target & """"
    End Function

    <Fact>
    Public Sub StartWritesBothFilesAndClosesAfterThreeTicks()
        Dim clock = Stopwatch.StartNew()
        Dim program = Start("mono", "TalreZa.exe")
        Assert.True(WindowShown())
        Assert.True(program.WaitForExit(15000))
        Assert.InRange(clock.ElapsedMilliseconds, 3000, 15000)
        Assert.Equal(Bat("Lantetia Timeout Helper.exe"), IO.File.ReadAllText(Path.Combine(folder, "bt6.bat")))
        Assert.Equal(Bat("Lantetia Timeout V. 2.1.0.exe"), IO.File.ReadAllText(Path.Combine(folder, "bt5.bat")))
    End Sub

    <Fact>
    Public Sub UnwritableBt6ShowsMessageAndBt5IsStillWritten()
        Directory.CreateDirectory(Path.Combine(folder, "bt6.bat"))
        Dim program = Start("mono", "TalreZa.exe")
        Try
            ' The message box holds Form1's Load before bt5.bat is written and before Form1 is shown.
            Assert.True(WindowShown())
            Assert.False(IO.File.Exists(Path.Combine(folder, "bt5.bat")))
            Start("xdotool", "key Return").WaitForExit()
            Assert.True(program.WaitForExit(15000))
            Assert.Equal(Bat("Lantetia Timeout V. 2.1.0.exe"), IO.File.ReadAllText(Path.Combine(folder, "bt5.bat")))
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub
End Class
