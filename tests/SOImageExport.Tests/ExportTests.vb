' Local export through SOExport.ExportImage with the options form set as a user sets it:
' pictures (E3), other documents (E4), the log (E5) and the library calls (E8).
Public Class ExportTests
    Private Shared Function Grey(ByVal c As Color) As Boolean
        Return c.R > 170 AndAlso c.R < 215 AndAlso c.G > 170 AndAlso c.G < 215 AndAlso c.B > 170 AndAlso c.B < 215
    End Function

    Private Shared Function Picture(ByVal file As String) As Bitmap
        Using fs As New FileStream(file, FileMode.Open, FileAccess.Read)
            Return New Bitmap(fs)
        End Using
    End Function

    ' E3: one folder per patient, pictures named by description with "(n)", a stamped band, the
    ' last picture shown in the progress window; E4: the other documents beside them.
    <Fact>
    Public Sub ExportsPicturesWithStampAndOtherDocuments()
        Dim host As New Host
        Dim form As SOImageExport.frmOption = host.Options()
        form.cbID.Checked = True
        form.cbSiteName.Checked = True
        Dim exporter As SOImageExport.SOExport = host.Export(form)
        Assert.Equal({"V1001 S123/Left eye(1).jpg", "V1001 S123/Left eye.jpg", "V1001 S123/Notes.txt", "V1001 S123/Referral letter.doc", "V1001 S123/Video Clip.avi"}, host.Exported())
        Using first As Bitmap = Picture(Path.Combine(host.Out, "V1001 S123", "Left eye.jpg"))
            Assert.Equal(320, first.Width)
            Assert.True(Grey(first.GetPixel(318, 10)))
            Assert.False(Grey(first.GetPixel(318, 30)))
        End Using
        Assert.Equal(200, exporter.fPr.LEADRasterView.Raster.BitmapWidth)
        Assert.Equal("Notes taken at the visit." & vbLf, File.ReadAllText(Path.Combine(host.Out, "V1001 S123", "Notes.txt")))

        ' A second export of the same patient goes to a new folder.
        host.Export(host.Options())
        Assert.Contains("V1001 S123(1)/Left eye.jpg", host.Exported())
    End Sub

    ' E3: peer review draws a blank band; by visible id, TIFF, sub folders by session and only
    ' the selected documents.
    <Fact>
    Public Sub PeerBandBlankAndSelectedByIdTiffInSessionFolders()
        Dim host As New Host
        Dim form As SOImageExport.frmOption = host.Options()
        form.cbPeer.Checked = True
        form.cbID.Checked = True
        form.rbVID.Checked = True
        form.rbTIFF.Checked = True
        form.radBySess.Checked = True
        form.rbSelected.Checked = True
        host.Export(form)
        Assert.Equal({"V1001 S123/1/11.Tif"}, host.Exported())
        Using tif As Bitmap = Picture(Path.Combine(host.Out, "V1001 S123", "1", "11.Tif"))
            For x As Integer = 0 To tif.Width - 1 Step 7
                Assert.True(Grey(tif.GetPixel(x, 10)))
            Next
        End Using
    End Sub

    ' E3: as TIFF, a taken "Left eye.Tif" gives the next picture "Left eye(1).Tif"; a greyscale
    ' picture is written too, with no error logged or shown.
    <Fact>
    Public Sub TiffExportKeepsSameNamedPicturesAndGreyscale()
        Dim host As New Host
        Dim form As SOImageExport.frmOption = host.Options()
        form.rbTIFF.Checked = True
        Using driver As New ModalDriver
            host.Export(form, {"101", "102"})
            Assert.Empty(driver.Seen)
        End Using
        Assert.Equal({"V1001 S123/Left eye(1).Tif", "V1001 S123/Left eye.Tif", "V1001 S123/Notes.txt", "V1001 S123/Referral letter.doc", "V1001 S123/Video Clip.avi", "V1002 S456/Report.pdf", "V1002 S456/Scan.Tif"}, host.Exported())
        Dim widths As New List(Of Integer)
        For Each name As String In {"V1001 S123/Left eye.Tif", "V1001 S123/Left eye(1).Tif", "V1002 S456/Scan.Tif"}
            Using tif As Bitmap = Picture(Path.Combine(host.Out, name))
                widths.Add(tif.Width)
            End Using
        Next
        Assert.Equal({320, 200, 240}, widths)
        Assert.DoesNotContain("""Message""", host.Log())
    End Sub

    ' E4: the extension chain: the description's own, the stored file's, a three-letter Source,
    ' then VIDEO's; "images only" leaves them out.
    <Fact>
    Public Sub OtherDocumentsTakeTheirExtensionFromTheChain()
        Dim host As New Host
        host.Export(host.Options(), {"102"})
        Assert.Equal({"V1002 S456/Report.pdf", "V1002 S456/Scan.jpg"}, host.Exported())
        Dim form As SOImageExport.frmOption = host.Options()
        form.rbImagesOnly.Checked = True
        host.Export(form, {"102"})
        Assert.Equal({"V1002 S456(1)/Scan.jpg", "V1002 S456/Report.pdf", "V1002 S456/Scan.jpg"}, host.Exported())
        ' A description that isn't a safe file name is made one.
        host.App.AllFolders.Locate("101", 0).Documents.Items.Find(Function(d) d.Descript = "Notes").Descript = "Notes 1/2"
        Using driver As New ModalDriver
            host.Export(host.Options(), {"101"})
            Assert.Empty(driver.Seen)
        End Using
        Assert.Contains("V1001 S123/Notes 1 2.txt", host.Exported())
    End Sub

    ' E5: the JSON log holds the settings, the patients and their documents.
    <Fact>
    Public Sub LogRecordsSettingsPatientsAndDocuments()
        Dim host As New Host
        host.Export(host.Options())
        Dim log As String = host.Log()
        Assert.Contains("""SaveLocation"":""" & host.Out & """", log)
        Assert.Contains("""AllDocuments"":true", log)
        Assert.Contains("""Patients"":[{""Name"":""Smith John #123"",""ID"":""1001"",""Documents"":[{""Description"":""Left eye"",""Type"":""IMAGE"",""ID"":""11"",""Errors"":[]}", log)
        Assert.EndsWith("""Errors"":[]}", log)
    End Sub

    ' E5: a document that fails is logged and the user is told.
    <Fact>
    Public Sub FailedDocumentIsLoggedAndReported()
        Dim host As New Host
        File.WriteAllText(Path.Combine(host.DataDir, "101", "A2"), "not a picture")
        Using driver As New ModalDriver
            host.Export(host.Options())
            Assert.Contains(driver.Seen, Function(s) s.Contains("Export completed with errors"))
        End Using
        Assert.Contains("""ID"":""12"",""Errors"":[{""Message"":""Unknown error.""}]", host.Log())
    End Sub

    ' E3: with annotations chosen the picture goes through the annotation renderer, then the stamp.
    <Fact>
    Public Sub AnnotatedPictureIsStillStamped()
        Dim host As New Host
        Dim form As SOImageExport.frmOption = host.Options()
        form.cbAnnotation.Checked = True
        form.cbID.Checked = True
        form.rbSelected.Checked = True
        host.Export(form)
        Using first As Bitmap = Picture(Path.Combine(host.Out, "V1001 S123", "Left eye.jpg"))
            Assert.True(Grey(first.GetPixel(318, 10)))
        End Using
    End Sub

    ' E8: Annotation burns an annotation file into a picture and saves it as JPEG; TransferData
    ' copies a stream.
    <Fact>
    Public Sub LibraryCallsAnnotationAndTransferData()
        Dim host As New Host
        Dim exporter As New SOImageExport.SOExport
        Dim annotations As String = Path.Combine(host.Dir, "a.soa")
        File.WriteAllText(annotations, "")
        Dim target As String = Path.Combine(host.Dir, "annotated.jpg")
        Assert.Equal(0S, exporter.Annotation(10, 10, Path.Combine(host.DataDir, "101", "A1"), annotations, target))
        Using result As Bitmap = Picture(target)
            Assert.Equal(320, result.Width)
        End Using
        Using driver As New ModalDriver
            Assert.Equal(-1S, exporter.Annotation(10, 10, Path.Combine(host.DataDir, "101", "A1"), Path.Combine(host.Dir, "none.soa"), target))
        End Using

        Dim copy As New MemoryStream
        exporter.TransferData(New MemoryStream(Text.Encoding.ASCII.GetBytes("0123456789")), copy, 3)
        Assert.Equal("0123456789", Text.Encoding.ASCII.GetString(copy.ToArray()))
    End Sub
End Class
