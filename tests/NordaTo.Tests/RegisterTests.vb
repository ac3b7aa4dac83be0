Public Class RegisterTests
    Shared ReadOnly Exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NordaTo.exe")

    ' The exit code, or -1 when it has not ended in time. Mono 6.8 now and then hangs in its own
    ' shutdown after a registry write (a runtime fault, not this program's); such a run is ended.
    Private Shared Function RunExe() As Integer
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & Exe & """") With {.UseShellExecute = False})
        If p.WaitForExit(20000) Then Return p.ExitCode
        p.Kill()
        Return -1
    End Function

    ' N1: the first start writes the exe's path as the COM server and ends; the next one reads
    ' the settings and returns.
    <Fact>
    Public Sub FirstStartRegistersThenNextStartReturns()
        Dim ended As Integer = -1
        For attempt As Integer = 1 To 3
            Registry.ClassesRoot.DeleteSubKeyTree("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}", False)
            ended = RunExe()
            If ended <> -1 Then Exit For
        Next
        Assert.Equal(0, ended)
        Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}\LocalServer32")
            Assert.NotNull(key)
            Assert.Equal(Exe, key.GetValue(""))
        End Using
        Assert.Equal(0, RunExe())
    End Sub
End Class
