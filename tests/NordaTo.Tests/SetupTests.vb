Imports Microsoft.Win32

Public Class SetupTests
    ' N4: a folder added through the browser is saved by Save and listed again by the next load;
    ' adding it a second time is refused.
    <Fact>
    Public Sub SavedFolderListIsReadBackAndDuplicateRefused()
        Dim dir As String = Host.TempDir()
        Dim watched As String = Directory.CreateDirectory(Path.Combine(dir, "watched")).FullName
        Dim f As NordaTo.frmMain = Host.OpenForm(dir)
        f.FBD.SelectedPath = watched
        Using driver As New ModalDriver
            f.btnAdd.PerformClick()
            Assert.True(f.btnSave.Enabled)
            f.btnAdd.PerformClick()
            Assert.Contains(driver.Seen, Function(s) s.Contains("Already contains folder"))
        End Using
        f.btnSave.PerformClick()
        Assert.False(f.btnSave.Enabled)
        Host.CloseForm(f)

        f = Host.OpenForm(dir)
        Assert.Equal({watched}, f.lvFolder.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Host.CloseForm(f)
    End Sub
End Class
