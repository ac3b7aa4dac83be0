' Runs in the background as a folder watcher that imports dropped files into the document manager.
' On load it reads settings from the current user's registry, or from imageImport.ini if that
' fails. It then rebuilds the watched folder list from ImageImportData.xml and starts one
' FileSystemWatcher per existing folder. Watcher events sort files by extension and enqueue
' messages, and each tMain tick takes one message off the queue. If the manager's current folder
' is open, NewDocPic adds a document record, writes the file under a generated name and reports
' success, after which the source file is deleted. Closing only hides the form unless bexit was
' set first.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Soap
Imports Microsoft.Win32
Imports LTRASTERLib
Imports LTRASTERIOLib
Imports LTRASTERPROCLib
Imports LTRASTERFXDLib

Public Class frmMain
    ''' <summary>
    ''' When False, FormClosing cancels the close and hides the form instead; the exit button, the
    ''' Exit menu item, an END message and Timer1 set it to True so that Close really ends.
    ''' </summary>
    Dim bexit As Boolean
    ''' <summary>
    ''' Maps each watched folder path to its FileSystemWatcher; reloadWatcher disposes and rebuilds
    ''' these entries from lvFolder.
    ''' </summary>
    Dim hFolders As New Hashtable
    Public running As Boolean

    ''' <summary>
    ''' Cancelling keeps the watchers and timers alive behind a hidden window; only a close preceded
    ''' by bexit = True goes through.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If bexit Then
            e.Cancel = False
        Else
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' With auto-launch on, the form disappears as soon as it is first shown, and the niIcon
    ''' double-click or the Setup menu item brings it back.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If chkAutoLaunch.Checked = True Then
            Me.Visible = False
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LoadSucces As Boolean
        Dim fsReadXml As FileStream
        Dim strFolder As String
        Dim ex As Exception

        running = True
        LoadSucces = False

        ' These defaults stand whenever neither the registry nor the ini file supplies a value.
        DefaultSaveFormat = 5
        DefaultSaveQuality = -3
        StampContent = 15

        'check to see if the dll is registered
        Try
            Dim objReg As RegistryKey
            ' Nothing means the key is absent; if write access is refused, the exception falls
            ' into the Catch and the ini fallback below runs instead.
            objReg = Registry.ClassesRoot.OpenSubKey("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}\LocalServer32", True)
            If objReg Is Nothing Then
                'no write access in DMS folder, will have to register the dll with this guy in Windows for now
                objReg = Registry.ClassesRoot.CreateSubKey("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}\LocalServer32")
                ' The key's default value is set to this executable's path, and btnExit_Click then
                ' sets bexit and calls Close.
                objReg.SetValue("", System.Windows.Forms.Application.ExecutablePath)
                objReg.Close()
                btnExit_Click(sender, e)
            End If

            'look at the user hives first
            'get the default save format
            objReg = Registry.CurrentUser.OpenSubKey("Software\Second Opinion\Common", True)
            If Not (objReg Is Nothing) Then
                ' GetValue returns an Object that is converted implicitly on assignment, and the
                ' second argument is returned when the value name is missing.
                DefaultSaveFormat = objReg.GetValue("DefaultSaveFormat", 5)
                DefaultSaveQuality = objReg.GetValue("DefaultSaveQuality", -3)
                StampContent = objReg.GetValue("StampContent", 15)
                objReg.Close()
            End If

            objReg = Registry.CurrentUser.OpenSubKey("Software\Second Opinion\Document Manager", True)
            If Not (objReg Is Nothing) Then
                ' Setting Checked raises chkAutoLaunch_CheckedChanged when the value changes,
                ' which writes the same value back to the registry and the ini file.
                chkAutoLaunch.Checked = objReg.GetValue("AutoLaunchIImport", False)
                objReg.Close()
            End If

            LoadSucces = True
        Catch ex
            LoadSucces = False
        End Try

        ' Runs only when a registry step threw; errors here are swallowed, so the defaults, or
        ' whatever was assigned before the failure, remain.
        Try
            'If the load on the registry failed try the app path
            If LoadSucces = False Then
                'try it from the settings folder
                Dim iiSettings As IISettings = New IISettings(SettingsFolder & "imageImport.ini")
                ' The stored text is lowered before comparing, so "True" or "TRUE" also checks the
                ' box and any other text clears it.
                If iiSettings.getValue("AutoLaunchIImport", False).ToLower = "true" Then
                    chkAutoLaunch.Checked = True
                Else
                    chkAutoLaunch.Checked = False

                End If

                DefaultSaveFormat = iiSettings.getValue("DefaultSaveFormat", 5)
                DefaultSaveQuality = iiSettings.getValue("DefaultSaveQuality", -3)
                StampContent = iiSettings.getValue("StampContent", 15)
            End If
        Catch ex

        End Try

        Try
            'Load the watch folders list
            Dim MyFoldersList As ArrayList = Nothing
            ' With no saved file the list starts empty, so no watcher runs until folders are added
            ' and saved.
            If File.Exists(SettingsFolder & "ImageImportData.xml") Then
                fsReadXml = New FileStream(SettingsFolder & "ImageImportData.xml", FileMode.Open)
                'A FileStream is needed to read the SOAP document.
                Try
                    'Read the folder names back out of the SOAP document.
                    MyFoldersList = ReadFolderList(fsReadXml)
                Catch p As SerializationException
                    Console.WriteLine(("Failed to deserialize. Reason: " + p.Message))
                    ' The rethrow reaches the outer Catch, which shows the error and skips filling
                    ' the list, starting the watchers and starting both timers.
                    Throw
                Finally
                    fsReadXml.Close()
                End Try

            Else
                MyFoldersList = New ArrayList
            End If

            For Each strFolder In MyFoldersList
                ' The path serves as the item key, text and image key; the key is what
                ' btnAdd_Click checks with ContainsKey to refuse duplicates.
                lvFolder.Items.Add(strFolder, strFolder, strFolder)
            Next

            ' Save stays disabled until the list is edited by the add or remove buttons.
            btnSave.Enabled = False
            ' Watchers start first, then tMain begins draining the message queue and Timer1 begins
            ' checking for g_ManagerApplication.
            reloadWatcher()
            tMain.Enabled = True
            tMain.Start()
            Timer1.Start()
            Me.Hide()
        Catch ex
            MsgBox(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Reads back the SOAP document that btnSave_Click writes, parsing it with XmlDocument and
    ''' returning the list's strings. Every element carrying an id attribute is indexed first so
    ''' that href="#..." references can be followed. The _size child limits how many _items entries
    ''' are taken, because the stored array can hold unused slots. For example, _size 2 with four
    ''' array slots yields two strings. A missing node or an unresolved reference throws
    ''' SerializationException.
    ''' </summary>
    Private Function ReadFolderList(ByVal stream As Stream) As ArrayList
        Dim doc As New System.Xml.XmlDocument()
        ' With no resolver, loading the document fetches no external resources.
        doc.XmlResolver = Nothing
        doc.Load(stream)

        Dim ids As New System.Collections.Generic.Dictionary(Of String, System.Xml.XmlNode)
        For Each node As System.Xml.XmlNode In doc.SelectNodes("//*[@id]")
            ids(node.Attributes("id").Value) = node
        Next

        Dim listNode As System.Xml.XmlNode = doc.SelectSingleNode("//*[local-name()='ArrayList']")
        If listNode Is Nothing Then Throw New SerializationException("Unexpected folder list format.")
        Dim itemsNode As System.Xml.XmlNode = listNode.SelectSingleNode("*[local-name()='_items']")
        Dim sizeNode As System.Xml.XmlNode = listNode.SelectSingleNode("*[local-name()='_size']")
        If itemsNode Is Nothing OrElse sizeNode Is Nothing Then Throw New SerializationException("Unexpected folder list format.")
        ' A non-numeric _size throws FormatException, which frmMain_Load's outer Catch shows in a
        ' message box.
        Dim size As Integer = Integer.Parse(sizeNode.InnerText, Globalization.CultureInfo.InvariantCulture)

        Dim href As System.Xml.XmlAttribute = itemsNode.Attributes("href")
        ' When _items refers to its array by href instead of holding it inline, the referenced
        ' element replaces itemsNode before the entries are read.
        If href IsNot Nothing Then
            If Not ids.TryGetValue(href.Value.TrimStart("#"c), itemsNode) Then Throw New SerializationException("Unexpected folder list format.")
        End If

        Dim result As New ArrayList
        For Each item As System.Xml.XmlNode In itemsNode.SelectNodes("*")
            ' Entries beyond _size are unused array slots, not folders.
            If result.Count >= size Then Exit For
            Dim target As System.Xml.XmlNode = item
            Dim itemHref As System.Xml.XmlAttribute = item.Attributes("href")
            If itemHref IsNot Nothing Then
                If Not ids.TryGetValue(itemHref.Value.TrimStart("#"c), target) Then Throw New SerializationException("Unexpected folder list format.")
            End If
            Dim nullAttr As System.Xml.XmlNode = target.Attributes.GetNamedItem("null", "http://www.w3.org/2001/XMLSchema-instance")
            ' An entry marked xsi:null="1" becomes Nothing, so later entries keep their positions.
            If nullAttr IsNot Nothing AndAlso nullAttr.Value = "1" Then
                result.Add(Nothing)
            Else
                result.Add(target.InnerText)
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Disposes every current watcher, then creates one for each listed folder that exists on disk
    ''' at this moment. Folders missing now are skipped silently and are not checked again until the
    ''' next reload. Keys are collected into SubList and removed after the loop, because a Hashtable
    ''' cannot be changed while it is being enumerated.
    ''' </summary>
    Sub reloadWatcher()
        Try
            Dim SubList As ArrayList = New ArrayList
            Dim de As DictionaryEntry
            Dim w As FileSystemWatcher
            Dim x As Integer

            For Each de In hFolders
                w = de.Value
                w.EnableRaisingEvents = False
                w.Dispose()

                SubList.Add(de.Key)
            Next

            For x = 0 To SubList.Count - 1
                hFolders.Remove(SubList(x))
            Next

            For Each row As ListViewItem In lvFolder.Items
                If Directory.Exists(row.Text) Then
                    Dim myfilesystemwatcher As New FileSystemWatcher(row.Text)
                    ' Changed and Created share one handler; Renamed has its own handler, which
                    ' recognises a wider set of image extensions.
                    AddHandler myfilesystemwatcher.Changed, AddressOf FileSystemWatcher_Changed
                    AddHandler myfilesystemwatcher.Created, AddressOf FileSystemWatcher_Changed
                    AddHandler myfilesystemwatcher.Renamed, AddressOf FileSystemWatcher_Renamed
                    hFolders.Add(row.Text, myfilesystemwatcher)
                    ' Events are enabled only after the watcher is stored in hFolders, so a later
                    ' reload can find and dispose it.
                    myfilesystemwatcher.EnableRaisingEvents = True
                End If

            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        bexit = True
        Me.Close()
    End Sub

    Private Sub SetupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click
        Me.Visible = True
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The path doubles as the item key, which blocks duplicates; the watchers pick up the
            ' change only after Save.
            If lvFolder.Items.ContainsKey(FBD.SelectedPath) = False Then
                lvFolder.Items.Add(FBD.SelectedPath, FBD.SelectedPath, FBD.SelectedPath)
                btnSave.Enabled = True
            Else
                MsgBox("Already contains folder")
            End If
        End If

    End Sub

    Private Sub lvFolder_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFolder.SelectedIndexChanged
        If lvFolder.SelectedItems.Count > 0 Then
            btnRemove.Enabled = True
        Else
            btnRemove.Enabled = False
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        'remove selected item from lvFolder
        If lvFolder.SelectedItems.Count > 0 Then
            For Each stuff As ListViewItem In lvFolder.SelectedItems
                lvFolder.Items.Remove(stuff)
            Next
            ' Removed folders keep being watched until Save rebuilds the watchers.
            btnSave.Enabled = True
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' FileMode.Create truncates any existing file, so the whole list is rewritten on each
        ' save.
        Dim fs As FileStream = New FileStream(SettingsFolder & "ImageImportData.xml", FileMode.Create)
        Dim ImportFolders As ArrayList = New ArrayList
        Dim strpath As ListViewItem
        For Each strpath In lvFolder.Items
            ImportFolders.Add(strpath.Text)
        Next

        Dim fmtrSerialize As SoapFormatter
        fmtrSerialize = New SoapFormatter()
        Try
            ' Writes an ArrayList of path strings in the SOAP layout that ReadFolderList parses.
            fmtrSerialize.Serialize(fs, ImportFolders)
        Catch p As SerializationException
            Console.WriteLine(("Failed to serialize. Reason: " + p.Message))
            Throw
        Finally
            ' Close the stream.
            fs.Close()
        End Try
        btnSave.Enabled = False
        ' Watchers are rebuilt from the list just saved.
        reloadWatcher()

    End Sub

    ''' <summary>
    ''' Only classifies the file and enqueues a message; tMain_Tick does the import. Changed can
    ''' fire several times for one file, so the same path may be queued more than once.
    ''' </summary>
    Private Sub FileSystemWatcher_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs)
        Try

            Dim myFI As FileInfo = New FileInfo(e.FullPath)

            ' Zero-length files are not queued, and a file that has already vanished makes Length
            ' throw FileNotFoundException, an IOException, which is swallowed below.
            If myFI.Length > 0 Then
                ' Extension includes the leading dot, so "PHOTO.JPG" gives ".jpg" and matches
                ' "*.jpg"; on this path .jpeg and .gif are queued as Other.
                If myFI.Extension.ToString.ToLower Like "*.jpg" Or _
                 myFI.Extension.ToString.ToLower Like "*.bmp" Or _
                myFI.Extension.ToString.ToLower Like "*.png" Then
                    messages.Enqueue(New soMessage("IMAGE", e.FullPath))
                ElseIf myFI.Extension.ToString.ToLower Like "*.tmp" Or _
                    myFI.Extension.ToString.ToLower Like "*.db" Or _
                    myFI.Extension.ToString.ToLower Like "*.db-journal" Then
                Else
                    ' Anything that is not an image and not a .tmp, .db or .db-journal file is
                    ' queued as Other.
                    messages.Enqueue(New soMessage("Other", e.FullPath))
                End If
            End If

        Catch ex As IOException

        End Try


    End Sub

    ''' <summary>
    ''' Checks no file length, counts .jpeg and .gif as images too, and skips only .tmp. It queues
    ''' the new name, so a temporary file renamed to its final name gets imported.
    ''' </summary>
    Private Sub FileSystemWatcher_Renamed(ByVal sender As Object, ByVal e As System.IO.RenamedEventArgs)
        Try
            Dim myFI As FileInfo = New FileInfo(e.FullPath)
            If myFI.Extension.ToString.ToLower Like "*.jpg" Or _
               myFI.Extension.ToString.ToLower Like "*.bmp" Or _
               myFI.Extension.ToString.ToLower Like "*.jpeg" Or _
               myFI.Extension.ToString.ToLower Like "*.gif" Or _
               myFI.Extension.ToString.ToLower Like "*.png" Then
                messages.Enqueue(New soMessage("IMAGE", e.FullPath))
            ElseIf myFI.Extension.ToString.ToLower Like "*.tmp" Then
            Else
                messages.Enqueue(New soMessage("Other", e.FullPath))
            End If
        Catch ex As IOException

        End Try


    End Sub

    ''' <summary>
    ''' Handles at most one message per tick. The exclusive open fails with IOException while
    ''' another process still holds the file, and that message is then consumed without importing;
    ''' the file is imported only if another event queues it again.
    ''' </summary>
    Private Sub tMain_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tMain.Tick
        Try

            If messages Is Nothing Then
                messages = New Queue
            End If

            If messages.Count > 0 Then
                Dim m As soMessage
                Dim fs As FileStream
                Dim f As Object
                Dim Retval As Boolean

                m = messages.Dequeue
                Select Case m.ID
                    Case "END"
                        ' Setting bexit first keeps FormClosing from turning this Close into a
                        ' hide.
                        bexit = True
                        Close()
                    Case "IMAGE"

                        Try
                            fs = File.Open(m.Value, FileMode.Open, FileAccess.Read, FileShare.None)
                            fs.Close()
                            ' With no open folder the message is consumed and the file stays where
                            ' it is.
                            If g_ManagerApplication.AllFolders.Folder.IsOpen Then
                                f = g_ManagerApplication.AllFolders.Folder

                                Retval = NewDocPic("IMAGE", f, m.Value)
                                If Retval Then
                                    ' Each pass waits one second and then deletes the file; an
                                    ' IOException from Delete leaves the loop through the Catch
                                    ' with the file still present.
                                    Do While File.Exists(m.Value)
                                        Threading.Thread.Sleep(1000)
                                        File.Delete(m.Value)
                                    Loop
                                End If
                            End If
                        Catch ex As IOException

                        End Try

                    Case "Other"
                        Try
                            fs = File.Open(m.Value, FileMode.Open, FileAccess.Read, FileShare.None)
                            fs.Close()
                            If g_ManagerApplication.AllFolders.Folder.IsOpen Then
                                f = g_ManagerApplication.AllFolders.Folder

                                Retval = NewDocPic("Other", f, m.Value)
                                If Retval Then
                                    Do While File.Exists(m.Value)
                                        Threading.Thread.Sleep(1000)
                                        File.Delete(m.Value)
                                    Loop
                                End If
                            End If
                        Catch ex As IOException

                        End Try


                End Select


            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds a document record through late-bound calls on Folder and picks a file name not yet used
    ''' in newDoc.abslocation. Images are re-saved with a title stamp plus a .SOT thumbnail 100
    ''' pixels wide; other files are copied unchanged. The record is then flushed and True is
    ''' returned. Any exception shows a message box and returns False, so tMain_Tick keeps the
    ''' source file.
    ''' </summary>
    Function NewDocPic(ByVal Doctype As String, ByVal Folder As Object, ByVal FileName As String) As Boolean
        Try

            Dim mypic As LEADRaster
            Dim rio As LEADRasterIO
            Dim rop As LEADRasterProcess
            Dim newDoc As Object
            Dim strNewFileName As String
            Dim dtToday As Object, timeStamp As Long
            Dim ScaledWidth As Double, Title As String
            Dim strFileSpec As String
            Dim fi As FileInfo

            mypic = Nothing
            rio = New LEADRasterIO
            rop = New LEADRasterProcess
            mypic = New LEADRaster
            If Doctype = "IMAGE" Then
                ' Only images are decoded, and this happens before the record is added, so an
                ' unreadable image throws into the Catch without creating a document.
                rio.Load(mypic, FileName, 0, 0, 1)
            End If

            'if the file is a temp file ... should be ignored... 
            'EX: "*.tmp"
            fi = New FileInfo(FileName)
            ' Like with no wildcard compares exactly, so only a lowered extension of ".tmp"
            ' returns here.
            If fi.Extension.ToLower Like ".tmp" Then
                Return False
            End If


            ' The record is created before the generated name is chosen, because the target
            ' directory comes from its abslocation.
            newDoc = Folder.Documents.Add("", Doctype, "", "")
            Do
                dtToday = Now()
                timeStamp = Format(dtToday, "yyMMdd")
                ' The yyMMdd text becomes a Long written in hex, then Timer has its decimal point
                ' removed and is written in hex; for example, Timer 3600.5 gives "36005", whose
                ' hex is "8CA5". The loop repeats until that name does not exist yet.
                strNewFileName = Hex(timeStamp) & Hex(Replace(DateAndTime.Timer, ".", ""))
                strFileSpec = newDoc.abslocation & strNewFileName
                If File.Exists(strFileSpec) = False Then Exit Do
            Loop
            ' The title depends on the bits of StampContent and on the folder open at this moment.
            Title = getTitle()

            Select Case Doctype
                Case "IMAGE"
                    ' On failure, False returns before any of the record's fields are set.
                    If SavePic(mypic, strFileSpec, Title) Then
                        newDoc.Source = "Import Manager"
                        newDoc.Type = "IMAGE"
                        newDoc.Descript = "Still Picture"
                        newDoc.Location = strNewFileName

                        ' Width divided by height gives the thumbnail height: an 800x600 image
                        ' gives 1.333, so it is resized to 100 by 75.
                        ScaledWidth = mypic.BitmapWidth / mypic.BitmapHeight
                        rop.Size(mypic, 100, 100 / ScaledWidth, ResizeConstants.RESIZE_RESAMPLE)
                        ' The resize changes mypic in place after the full-size save, so the
                        ' thumbnail is the stamped image scaled down and is stored beside it with
                        ' ".SOT" appended.
                        rio.Save(mypic, strFileSpec + ".SOT", RasterFileConstants.FILE_JPEG, 24, 50, 0)
                        mypic.Free()

                        'update record
                        newDoc.Flush()
                    Else
                        Return False
                    End If

                Case "Other"
                    fi = New FileInfo(FileName)
                    ' .mov files keep the bare generated name and are typed VIDEO.
                    If fi.Extension.ToLower Like ".mov" Then
                        File.Copy(FileName, strFileSpec)

                        newDoc.Source = "Import Manager"
                        newDoc.Type = "VIDEO"
                        newDoc.Descript = "Video Clip"
                        newDoc.Location = strNewFileName

                        'update record
                        fi = Nothing
                        newDoc.flush()
                    ElseIf fi.Extension.ToLower Like ".cr2" Then
                        ' .cr2 files keep their original extension on both the copy and Location,
                        ' and Descript holds the original file name.
                        File.Copy(FileName, strFileSpec & fi.Extension.ToString)

                        newDoc.Source = "Import Manager"
                        newDoc.Type = "RAW"
                        newDoc.Descript = fi.Name
                        newDoc.Location = strNewFileName & fi.Extension.ToString

                        'update record
                        fi = Nothing
                        newDoc.flush()
                    Else
                        ' Existence was checked on the bare name, but this copy adds the original
                        ' extension.
                        File.Copy(FileName, strFileSpec & fi.Extension.ToString)

                        newDoc.Source = "Import Manager"
                        newDoc.Type = "Other"
                        newDoc.Descript = fi.Name
                        newDoc.Location = strNewFileName & fi.Extension.ToString

                        'update record
                        fi = Nothing
                        newDoc.flush()
                    End If
            End Select

            NewDocPic = True

        Catch ex As Exception
            MsgBox(ex.ToString)
            NewDocPic = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Builds the stamp text from the bits of StampContent: 1 adds the folder's Descript, 2 adds
    ''' Visible_id in parentheses, 4 adds the current time as MM/dd/yyyy HH:mm, and 8 adds the
    ''' active user's ste_nm. The default of 15 includes all four, while 5 gives only the
    ''' description and time. It returns "" when there is no manager or no open folder, and
    ''' StampImage then leaves the image unchanged.
    ''' </summary>
    Function getTitle() As String
        Dim str As String
        Dim dtNow As Date
        Dim f As Object

        str = ""
        If g_ManagerApplication IsNot Nothing Then
            If g_ManagerApplication.AllFolders.Folder.IsOpen Then
                f = g_ManagerApplication.AllFolders.Folder

                ' And on the Integer yields a number, and If treats any nonzero result as True.
                If StampContent And 1 Then
                    str = f.Descript & " "
                End If
                If StampContent And 2 Then
                    str += "(" & f.Visible_id & ") "
                End If
                If StampContent And 4 Then
                    dtNow = Now()
                    str += Format(dtNow, "MM/dd/yyyy HH:mm") & " "
                End If
                If StampContent And 8 Then
                    str += g_ManagerApplication.SecurityManager.ActiveUser.ste_nm
                End If
            End If
        End If
        getTitle = str

    End Function


    Function SavePic(ByVal NewLead As LEADRaster, ByVal Filename As String, ByVal Title As String) As Boolean
        Dim bretval As Boolean
        Dim rio As LEADRasterIO
        Try
            rio = New LEADRasterIO
            StampImage(Title, NewLead)
            ' The save format is always 5 whatever the settings hold; only DefaultSaveQuality
            ' comes from the registry or ini file.
            DefaultSaveFormat = 5
            rio.Save(NewLead, Filename, DefaultSaveFormat, 24, DefaultSaveQuality, 0)
            bretval = True
        Catch ex As Exception
            MsgBox(ex.ToString)
            ' Exit Function leaves bretval unassigned, so the function returns False.
            Exit Function
        End Try

        SavePic = bretval
    End Function

    ''' <summary>
    ''' Paints a light gray band 20 pixels high across the top and writes Title over it in Courier.
    ''' The font size depends on width: above 520 pixels it is 12, from 161 to 520 it is 9, and at
    ''' 160 or below it is 5. An empty title returns before anything is drawn.
    ''' </summary>
    Sub StampImage(ByVal Title As String, ByVal ltRaster As LEADRaster)
        Dim rop As LEADRasterProcess
        Dim rfxd As LEADRasterFXD
        rop = New LEADRasterProcess
        rfxd = New LEADRasterFXD
        Try
            If Title = "" Then
                Exit Sub
            End If

            ' The region confines Fill to the top band, and FreeRgn clears it so later processing
            ' applies to the whole bitmap.
            ltRaster.SetRgnRect(0, 0, ltRaster.BitmapWidth, 20, RgnCombineModeConstants.L_RGN_SET)
            rop.Fill(ltRaster, RGB(192, 192, 192))
            ltRaster.FreeRgn()


            rfxd.TextTop = 0
            rfxd.TextLeft = 0
            rfxd.TextWidth = ltRaster.BitmapWidth
            rfxd.TextHeight = 20
            rfxd.Font.Name = "Courier"
            rfxd.Font.Size = 12

            If ltRaster.BitmapWidth > 520 Then
                rfxd.Font.Size = 12
            End If
            If ltRaster.BitmapWidth <= 520 And ltRaster.BitmapWidth > 320 Then
                rfxd.Font.Size = 9
            End If
            If ltRaster.BitmapWidth <= 320 And ltRaster.BitmapWidth > 160 Then
                rfxd.Font.Size = 9
            End If
            If ltRaster.BitmapWidth <= 160 Then
                rfxd.Font.Size = 5
            End If

            rfxd.Font.Bold = False
            rfxd.DrawFontColor = RGB(64, 64, 64)
            rfxd.TextAngle = 0
            rfxd.TextHiliteColor = RGB(255, 255, 255)
            rfxd.DrawPersistence = True
            rfxd.DrawText(ltRaster, 0, Title, False)


        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

    End Sub

    Private Sub btnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimize.Click
        Me.Visible = False
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        bexit = True
        Me.Close()
    End Sub

    Private Sub niIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles niIcon.MouseDoubleClick
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Once g_ManagerApplication is Nothing the importer shuts itself down; bexit makes the Close
    ''' final, and the timer stays disabled while Close runs.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If g_ManagerApplication Is Nothing Then
            Timer1.Enabled = False
            bexit = True
            Me.Close()
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the setting to the registry only when the key already exists, and always to
    ''' imageImport.ini, so the two stores that frmMain_Load reads stay in step. It also fires when
    ''' frmMain_Load sets Checked from stored values.
    ''' </summary>
    Private Sub chkAutoLaunch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoLaunch.CheckedChanged
        Try
            ' Open the subkey for writing.
            Dim opKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Second Opinion\Document Manager", True)

            If Not (opKey Is Nothing) Then
                ' Set the Value
                opKey.SetValue("AutoLaunchIImport", chkAutoLaunch.Checked)
                opKey.Close()
            End If
        Catch ex As Exception

        End Try
        'do ini file
        Dim iiSettings As IISettings = New IISettings(SettingsFolder & "imageImport.ini")
        ' This write is outside the Try, so an ini failure propagates out of the handler.
        iiSettings.saveValue("AutoLaunchIImport", chkAutoLaunch.Checked.ToString)

    End Sub
End Class
