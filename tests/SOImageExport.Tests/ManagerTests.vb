' The host's calls into SoManager: hand-over and quit (E1), starting an export (E2), several
' folders at once (E7).
Public Class ManagerTests
    ' E1: SetCallback reads ADMIN; APPQUITTING, CANAPPQUIT and USERLOGOUT all quit.
    <Fact>
    Public Sub HandOverReadsAdminAndQuitEventsQuit()
        For Each eventId As Integer In {8, 1002, 5}
            Dim host As New Host
            Assert.False(host.Manager.Admin)
            Assert.Same(host.App, SOImageExport.mdlMain.g_ManagerApplication)
            host.Manager.HandleEvent(3, 0)
            Assert.False(host.Events.QuittingCalled)
            Assert.Equal(0, host.Manager.HandleEvent(eventId, 0))
            Assert.True(host.Events.QuittingCalled)
            Assert.Null(SOImageExport.mdlMain.g_ManagerApplication)
            Assert.Null(SOImageExport.mdlMain.Manager)
        Next
        Dim admin As New Host
        admin.App.SecurityManager.Rights.Add("ADMIN")
        admin.Manager.SetCallback(admin.Events, admin.App)
        Assert.True(admin.Manager.Admin)
    End Sub

    ' E2: splash, options, export of the open folder.
    <Fact>
    Public Sub NewDocExportsTheOpenFolder()
        Dim host As New Host
        Dim seen As List(Of String) = host.NewDoc("")
        Assert.Contains("V1001 S123/Left eye.jpg", host.Exported())
        Assert.Contains(seen, Function(s) s.StartsWith("Export Options"))
    End Sub

    ' E2: without EXPORTDOCS (one folder) or ARCHIVE (several) nothing is exported.
    <Fact>
    Public Sub MissingRightStopsTheExport()
        Dim host As New Host
        host.App.SecurityManager.Rights.Remove("EXPORTDOCS")
        Assert.Contains(host.NewDoc(""), Function(s) s.Contains("Privilege Error") AndAlso s.Contains("'Export Documents'"))
        host.App.SecurityManager.Rights.Add("EXPORTDOCS")
        host.App.SecurityManager.Rights.Remove("ARCHIVE")
        Dim seen As List(Of String) = host.NewDoc("MultipleExport:101,102")
        Assert.Contains(seen, Function(s) s.Contains("Privilege Error") AndAlso s.Contains("'Archive'"))
        Assert.DoesNotContain(seen, Function(s) s.StartsWith("Export Options"))
        Assert.Empty(host.Exported())
    End Sub

    ' E7: several folders are each exported; selected documents and web upload are turned off.
    <Fact>
    Public Sub MultipleExportExportsEachFolder()
        Dim host As New Host
        host.NewDoc("MultipleExport:101,102", Sub(form)
                                                   Assert.False(form.rbSelected.Enabled)
                                                   Assert.False(form.radWeb.Enabled)
                                               End Sub)
        Assert.Contains("V1001 S123/Left eye.jpg", host.Exported())
        Assert.Contains("V1002 S456/Scan.jpg", host.Exported())
    End Sub
End Class
