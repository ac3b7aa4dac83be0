Imports Microsoft.Win32

Public Class RegisterTests
    Shared ReadOnly Exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NordaTo.exe")

    Private Shared Function RunExe() As Integer
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & Exe & """") With {.UseShellExecute = False})
        Assert.True(p.WaitForExit(60000), "NordaTo.exe did not end")
        Return p.ExitCode
    End Function

    ' N1: the first start writes the exe's path as the COM server and ends; the next one reads
    ' the settings and returns.
    <Fact>
    Public Sub FirstStartRegistersThenNextStartReturns()
        Registry.ClassesRoot.DeleteSubKeyTree("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}", False)
        Assert.Equal(0, RunExe())
        Using key As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}\LocalServer32")
            Assert.NotNull(key)
            Assert.Equal(Exe, key.GetValue(""))
        End Using
        Assert.Equal(0, RunExe())
    End Sub
End Class
