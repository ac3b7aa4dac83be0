' N3 start-up and N5/N6 imports: files dropped into a watched folder become documents of the host's
' open folder.
Public Class ImportTests
    Const UserKey As String = "Software\Second Opinion\Document Manager"

    ' N3: with the registry unreadable the settings come from imageImport.ini; the saved folder list
    ' is listed and watched, the timers run and the tray icon offers Setup and Exit.
    <Fact>
    Public Sub StartReadsIniWhenRegistryFailsAndTheSavedList()
        Dim host As New Host
        host.SaveFolderList(host.Watched)
        File.WriteAllText(NordaTo.mdlMain.SettingsFolder & "imageImport.ini", "DefaultSaveFormat=3" & vbCrLf & "DefaultSaveQuality=20" & vbCrLf & "StampContent=6" & vbCrLf & "AutoLaunchIImport=true")
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(UserKey)
            key.SetValue("AutoLaunchIImport", "not a yes or no")
        End Using
        Try
            Dim f As NordaTo.frmMain = host.OpenUtility()
            Assert.Equal("3", NordaTo.mdlMain.DefaultSaveFormat)
            Assert.Equal("20", NordaTo.mdlMain.DefaultSaveQuality)
            Assert.Equal(6, NordaTo.mdlMain.StampContent)
            Assert.True(f.chkAutoLaunch.Checked)
            Assert.Equal(host.Watched, f.lvFolder.Items(0).Text)
            Assert.True(f.tMain.Enabled)
            Assert.True(f.niIcon.Visible)
            Assert.Equal({"Setup", "Exit"}, f.CMSTray.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray())
            Host.CloseUtility(f)
        Finally
            Registry.CurrentUser.DeleteSubKeyTree(UserKey, False)
        End Try
    End Sub

    ' N5: a picture becomes an IMAGE document: caption band, new name, 100-pixel .SOT, source gone.
    <Fact>
    Public Sub PictureBecomesStampedImageDocument()
        Dim host As New Host
        host.SaveFolderList(host.Watched)
        Dim f As NordaTo.frmMain = host.OpenUtility()
        Dim picture As String = Path.Combine(host.Watched, "photo.jpg")
        Using bmp As New Bitmap(400, 300), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Blue)
            bmp.Save(picture, Imaging.ImageFormat.Jpeg)
        End Using
        Assert.True(Sample.PumpUntil(Function() Not File.Exists(picture), 20))
        Dim doc As DocumentManager.Document = host.StoredDocuments().Last()
        Assert.Equal({"IMAGE", "Still Picture", "Import Manager"}, {doc.type, doc.Descript, doc.Source})
        Assert.Matches("^[0-9A-F]+$", doc.Location)
        Using stored As New Bitmap(doc.AbsLocation), thumb As New Bitmap(doc.AbsLocation & ".SOT")
            Assert.Equal(400, stored.Width)
            Dim band As Color = stored.GetPixel(398, 10)
            Assert.InRange(band.R, 170, 215)
            Assert.InRange(band.B, 170, 215)
            Assert.True(stored.GetPixel(200, 150).B > 200 AndAlso stored.GetPixel(200, 150).R < 60)
            Assert.Equal(100, thumb.Width)
            Assert.Equal(75, thumb.Height)
        End Using
        Host.CloseUtility(f)
    End Sub

    ' N5: a picture whose stamped copy can't be saved stays in the watched folder.
    <Fact>
    Public Sub PictureKeptWhenItsCopyCannotBeSaved()
        Dim host As New Host
        host.SaveFolderList(host.Watched)
        Dim f As NordaTo.frmMain = host.OpenUtility()
        Directory.Delete(Path.GetDirectoryName(host.App.AllFolders.Folder.Documents.Items(0).AbsLocation), True)
        Dim picture As String = Path.Combine(host.Watched, "photo.jpg")
        Using driver As New ModalDriver, bmp As New Bitmap(40, 30)
            bmp.Save(picture, Imaging.ImageFormat.Jpeg)
            Assert.True(Sample.PumpUntil(Function() driver.Seen.Count > 0, 20))
            Sample.PumpUntil(Function() False, 4)
            Assert.True(File.Exists(picture))
            Host.CloseUtility(f)
        End Using
    End Sub

    ' N6: .mov becomes VIDEO without extension, .cr2 RAW, anything else Other with its name; .tmp
    ' is left alone.
    <Fact>
    Public Sub OtherFilesBecomeVideoRawOrOther()
        Dim host As New Host
        host.SaveFolderList(host.Watched)
        Dim f As NordaTo.frmMain = host.OpenUtility()
        Dim before As Integer = host.StoredDocuments().Count
        For Each name As String In {"clip.mov", "shot.cr2", "letter.pdf", "scratch.tmp"}
            File.WriteAllText(Path.Combine(host.Watched, name), name)
        Next
        Sample.PumpUntil(Function() Directory.GetFiles(host.Watched).Length = 1, 30)
        Assert.Equal({"scratch.tmp"}, Directory.GetFiles(host.Watched).Select(Function(n) Path.GetFileName(n)).ToArray())
        Dim added = host.StoredDocuments().Skip(before).ToDictionary(Function(d) d.type)
        Assert.Equal(3, added.Count)
        Assert.Equal("clip.mov", File.ReadAllText(added("VIDEO").AbsLocation))
        Assert.DoesNotContain(".", added("VIDEO").Location)
        Assert.EndsWith(".cr2", added("RAW").Location)
        Assert.Equal("shot.cr2", added("RAW").Descript)
        Assert.Equal("letter.pdf", added("Other").Descript)
        Assert.Equal("letter.pdf", File.ReadAllText(added("Other").AbsLocation))
        Host.CloseUtility(f)
    End Sub

    ' N6: nothing is imported while the host has no folder open.
    <Fact>
    Public Sub NothingImportedWithoutAnOpenFolder()
        Dim host As New Host
        host.App.AllFolders.Folder.IsOpen = False
        host.SaveFolderList(host.Watched)
        Dim f As NordaTo.frmMain = host.OpenUtility()
        Dim before As Integer = host.StoredDocuments().Count
        File.WriteAllText(Path.Combine(host.Watched, "letter.pdf"), "x")
        Sample.PumpUntil(Function() False, 4)
        Assert.True(File.Exists(Path.Combine(host.Watched, "letter.pdf")))
        Assert.Equal(before, host.StoredDocuments().Count)
        Host.CloseUtility(f)
    End Sub
End Class
