' The host's calls into SoManager: hand-over (N2), actions (N7) and quitting (N8).
Public Class ManagerTests
    ' N2: SetCallback keeps both host objects and reads the ADMIN right.
    <Fact>
    Public Sub SetCallbackKeepsHostObjectsAndReadsAdmin()
        Dim host As New Host
        Assert.Same(host.App, NordaTo.mdlMain.g_ManagerApplication)
        Assert.Same(host.Events, NordaTo.mdlMain.g_ManagerEvents)
        Assert.False(host.Manager.Admin)
        host.App.SecurityManager.Rights.Add("ADMIN")
        host.Manager.SetCallback(host.Events, host.App)
        Assert.True(host.Manager.Admin)
    End Sub

    ' N7: Print is refused for REFER01 documents only.
    <Fact>
    Public Sub PrintRefusesReferralFormsOnly()
        Dim host As New Host
        Assert.False(host.Manager.DoAction(host.App.FindDocument("6"), "Print", ""))
        Assert.True(host.Manager.DoAction(host.App.FindDocument("1"), "Print", ""))
    End Sub

    ' N7: Open hands the document to a thread that opens its stored file with the system's viewer.
    <Fact>
    Public Sub OpenStartsTheViewerOnTheStoredFile()
        Dim host As New Host
        Dim bin As String = Sample.TempDir()
        Dim record As String = Path.Combine(bin, "opened")
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" > '" & record & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            Dim doc As DocumentManager.Document = host.App.FindDocument("1")
            Assert.False(host.Manager.DoAction(doc, "Open", ""))
            Assert.True(Sample.PumpUntil(Function() File.Exists(record), 10))
            Assert.True(Sample.PumpUntil(Function() File.ReadAllText(record).Trim() = doc.AbsLocation, 5))
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

    ' N8: APPQUITTING tells the host, clears the globals, and the utility then closes itself.
    <Fact>
    Public Sub QuittingClearsGlobalsAndTheUtilityCloses()
        Dim host As New Host
        Dim f As NordaTo.frmMain = host.OpenUtility()
        Assert.Equal(0, host.Manager.HandleEvent(8, 0))
        Assert.True(host.Events.QuittingCalled)
        Assert.Null(NordaTo.mdlMain.g_ManagerApplication)
        Assert.Null(NordaTo.mdlMain.Manager)
        Assert.True(Sample.PumpUntil(Function() f.IsDisposed, 5))
    End Sub
End Class
