' E6: export to the web file-sharing service, against its stand-in started on a free loopback port.
Public Class WebTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test has its own storage folder and
    ''' server process.
    ''' </summary>
    ReadOnly Storage As String = Sample.TempDir()
    ReadOnly Server As Process
    ReadOnly Url As String

    Public Sub New()
        ' Binding to port 0 lets the system pick a free port; the listener is stopped so the
        ' server can bind to that port.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Url = "http://127.0.0.1:" & port & "/"
        ' The server is given the port, the storage folder, and the only user name and password it
        ' accepts, which match WebOptions' "doc" and "secret".
        Server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FAServer.exe") & """ " & port & " """ & Storage & """ doc secret") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading the first output line blocks until the server reports it is listening, so no
        ' request is sent before it is up.
        Assert.StartsWith("Listening", Server.StandardOutput.ReadLine())
        ' Points the plug-in's web service setting at this test's server; the setting is shared,
        ' so each constructor overwrites it.
        SOImageExport.My.MySettings.Default("SOImageExport_FAWS_FAWAPI") = Url & "FAWAPI.asmx"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kills the server after each test so that its port and process do not outlive it.
        Server.Kill()
    End Sub

    Private Function WebOptions(ByVal host As Host, ByVal password As String) As SOImageExport.frmOption
        Dim form As SOImageExport.frmOption = host.Options()
        form.radWeb.Checked = True
        form.tbUserName.Text = "doc"
        form.tbPassword.Text = password
        Return form
    End Function

    Private Function Tree(ByVal root As String) As String()
        ' Lists the top-level files as their name plus a Base64 MD5 of their bytes, in ordinal
        ' order, so two trees compare equal only when names and contents match.
        Return Directory.GetFiles(root).Select(Function(f) Path.GetFileName(f) & " " & Convert.ToBase64String(Security.Cryptography.MD5.Create().ComputeHash(File.ReadAllBytes(f)))).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    ' A wrong password: the service's message and the authorization failure; nothing uploaded.
    <Fact>
    Public Sub SignInFailureUploadsNothing()
        Dim host As New Host
        ' NewDoc's driver runs Host.Fill first and then this check, so these settings override the
        ' defaults.
        Dim seen As List(Of String) = host.NewDoc("", Sub(form)
                                                         form.radWeb.Checked = True
                                                         form.tbUserName.Text = "doc"
                                                         form.tbPassword.Text = "wrong"
                                                     End Sub)
        Assert.Contains(seen, Function(s) s.Contains("Error Invalid user name or password."))
        Assert.Contains(seen, Function(s) s.Contains("Authorization Failed For User: doc"))
        ' The storage folder is empty, so not even a user folder was created.
        Assert.Empty(Directory.GetFileSystemEntries(Storage))
    End Sub

    ' The uploaded tree holds what the local export writes, byte for byte; the share form sends a link.
    <Fact>
    Public Sub UploadMatchesLocalExportAndShares()
        Dim host As New Host
        Dim local As SOImageExport.frmOption = host.Options()
        local.cbID.Checked = True
        ' The local export gives the reference tree the upload is compared with.
        host.Export(local)
        Dim form As SOImageExport.frmOption = WebOptions(host, "secret")
        form.cbID.Checked = True
        ' Host.Export calls ExportImage directly, so signing in is done here first.
        form.ConnectToFA()
        Using driver As New ModalDriver
            host.Export(form)
            ' The specialty dialog the upload opens is answered by the driver.
            Assert.Contains(driver.Seen, Function(s) s.StartsWith("Select Specialty"))
        End Using
        ' The remote folder sits under the user name and the site with its number. It is named by
        ' the folder description and the id, while the local one uses the V and S prefixes.
        Assert.Equal(Tree(Path.Combine(host.Out, "V1001 S123")), Tree(Path.Combine(Storage, "doc", "North Clinic (7)", "Smith John #123 (1001)")))

        ' The share form stays open after the export; the newest one is taken.
        Dim share As SOImageExport.frmFileShare = Application.OpenForms.OfType(Of SOImageExport.frmFileShare)().Last()
        share.tbEmail.Text = "colleague@example.org"
        share.btnShare.PerformClick()
        Assert.StartsWith("colleague@example.org " & Url & "share/", share.tbResult.Text)
        ' The server's shares file records each share as tab-separated fields, with the folder
        ' given as a backslash path.
        Assert.Contains(vbTab & "folder" & vbTab & "\doc\North Clinic (7)\Smith John #123 (1001)\" & vbTab, File.ReadAllText(Path.Combine(Storage, "shares.txt")))
        share.Close()
    End Sub

    ' Peer review: the other documents go up into the anonymous folder with the pictures.
    <Fact>
    Public Sub PeerReviewUploadsEverythingAnonymously()
        Dim host As New Host
        Dim form As SOImageExport.frmOption = WebOptions(host, "secret")
        form.cbPeer.Checked = True
        form.ConnectToFA()
        Using driver As New ModalDriver
            host.Export(form, {"102"})
        End Using
        Dim site As String = Path.Combine(Storage, "doc", "East Clinic (9)")
        ' With peer review the patient folder is named "Anonymous" with the id, and no other
        ' folder is created under the site.
        Assert.Equal({"Anonymous (1002)"}, Directory.GetDirectories(site).Select(Function(d) Path.GetFileName(d)).ToArray())
        Assert.Equal({"Report.pdf", "Scan.jpg"}, Directory.GetFiles(Path.Combine(site, "Anonymous (1002)")).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray())
    End Sub

    ' A file of 20,000,000 bytes or more goes up in chunks and arrives whole.
    <Fact>
    Public Sub LargeFileArrivesWholeInChunks()
        Dim host As New Host
        ' The new document is added to folder 102, and its stored file is written below.
        Dim big As DocumentManager.Document = host.App.AllFolders.Locate("102", 0).Documents.Add("Big scan", "Other", "big.bin", "Import Manager")
        ' A VB array bound of 20000004 gives 20,000,005 bytes, just over the 20,000,000 limit that
        ' triggers chunking.
        Dim bytes(20000004) As Byte
        ' A fixed seed keeps the contents the same on every run.
        Call New Random(7).NextBytes(bytes)
        File.WriteAllBytes(big.AbsLocation, bytes)
        Dim form As SOImageExport.frmOption = WebOptions(host, "secret")
        form.ConnectToFA()
        Using driver As New ModalDriver
            host.Export(form, {"102"})
        End Using
        Dim uploaded As Byte() = File.ReadAllBytes(Path.Combine(Storage, "doc", "East Clinic (9)", "Jones Mary #456 (1002)", "Big scan.bin"))
        Assert.Equal(bytes.Length, uploaded.Length)
        ' A byte-by-byte comparison shows the chunks were joined in order, with none lost or
        ' repeated.
        Assert.True(bytes.SequenceEqual(uploaded))
    End Sub
End Class
