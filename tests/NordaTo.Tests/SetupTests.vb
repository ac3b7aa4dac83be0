Public Class SetupTests
    ' N4: a folder added through the browser is saved by Save and listed again by the next start;
    ' adding it a second time is refused.
    <Fact>
    Public Sub SavedFolderListIsReadBackAndDuplicateRefused()
        Dim host As New Host
        Dim f As NordaTo.frmMain = host.OpenUtility()
        f.FBD.SelectedPath = host.Watched
        Using driver As New ModalDriver
            f.btnAdd.PerformClick()
            Assert.True(f.btnSave.Enabled)
            f.btnAdd.PerformClick()
            Assert.Contains(driver.Seen, Function(s) s.Contains("Already contains folder"))
        End Using
        f.btnSave.PerformClick()
        Assert.False(f.btnSave.Enabled)
        Host.CloseUtility(f)

        f = host.OpenUtility()
        Assert.Equal({host.Watched}, f.lvFolder.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Host.CloseUtility(f)
    End Sub
End Class
