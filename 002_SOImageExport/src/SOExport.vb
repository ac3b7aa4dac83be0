' Exports the documents of one or more folders, either into a new local directory per folder or
' into a temporary directory whose files are then sent through FAWAPI to a remote folder tree.
' ExportImage walks the folders and their documents and hands each document to doExportNonImage
' and doExportImage; the two accept disjoint sets of document types, so each document is handled
' by at most one of them. The image path writes a JPEG or TIFF, may redraw it with annotations,
' then either blanks or stamps a top band before display and upload. Uploads go through
' VerifyDirectory, which calls CreateFolder for each remote level, and then UploadFile, which
' switches to chunked sends for large files. Every outcome is gathered in an ExportLog and written
' as JSON at the end, while the fPr progress form and the foundError flag are shared by all of
' these steps.
Imports LTRASTERLib
Imports LTRASTERIOLib
Imports LTRASTERPROCLib
Imports LTRASTERFXDLib

Public Class SOExport
    ''' <summary>
    ''' Progress window shared by the whole export: ExportImage drives its folder and document
    ''' counters and reads its doCancel flag, and doExportImage and Annotation load images into its
    ''' raster view.
    ''' </summary>
    Public fPr As New frmProgress
    ''' <summary>
    ''' Set whenever an error is added to the export log. At the end of ExportImage it decides
    ''' whether the "completed with errors" message box appears.
    ''' </summary>
    Public foundError As Boolean = False
    ''' <summary>
    ''' Client for the remote store. Every call made through it in this class passes theForm.Token.
    ''' </summary>
    Dim FAWAPI As New FAWS.FAWAPI
    ''' <summary>
    ''' tto is ByRef, so the caller's variable ends up holding the name that was actually written.
    ''' Callers later use that name for Word processing and upload.
    ''' </summary>
    Public Sub copyFile(ByVal ffrom As String, ByRef tto As String)
        Dim i As Integer = 0
        ' Tries new names until one is free. The last four characters are taken as the extension.
        ' The prefix is cut from the name already changed, so the suffixes pile up: "a.pdf"
        ' becomes "a(0).pdf", then "a(0)(1).pdf".
        While IO.File.Exists(tto)
            Dim prefix As String = tto.Substring(0, tto.Length - 4)
            Dim suffix As String = tto.Substring(tto.Length - 4, 4)
            tto = prefix & "(" & i.ToString & ")" & suffix
            i += 1
        End While
        ' Copies without overwrite once the loop has found a name that does not exist.
        IO.File.Copy(ffrom, tto)
    End Sub
    ''' <summary>
    ''' Turns a description into something usable as a file name. It trims outer spaces and leading
    ''' dots, and turns each reserved path character and each of # % &amp; into a space, so "A/B:
    ''' x?" becomes "A B  x ". Parentheses and dots inside the name are kept.
    ''' </summary>
    Private Function fixName(ByVal Name As String) As String
        Name = Name.TrimStart(" ")
        Name = Name.TrimEnd(" ")
        Name = Name.TrimStart(".")
        Name = Name.Replace("#", " ")
        Name = Name.Replace("%", " ")
        Name = Name.Replace("&", " ")
        Name = Name.Replace("*", " ")
        Name = Name.Replace("|", " ")
        Name = Name.Replace("/", " ")
        Name = Name.Replace("\", " ")
        Name = Name.Replace(":", " ")
        Name = Name.Replace("""", " ")
        Name = Name.Replace("<", " ")
        Name = Name.Replace(">", " ")
        Name = Name.Replace("?", " ")
        Return Name

    End Function
    ''' <summary>
    ''' Returns the folder description with its "#&lt;SID&gt;" marker removed. For example, with
    ''' SIDPrefix "S" and Descript "Ward #42, B", getSID gives "S42 ". Trimming and dropping the
    ''' prefix leaves "42", which removes "#42" and yields "Ward , B".
    ''' </summary>
    Private Function getFolderDescriptNoSid(ByRef Folder As Object, ByRef theForm As frmOption)
        Dim Descript As String = Folder.Descript
        Dim SID, strippedSID As String
        Dim strippedDescript As String
        SID = getSID(Descript, theForm.SIDPrefix)
        SID = SID.Trim(" ")
        strippedDescript = Descript.Trim(" ")
        If SID <> "" Then
            ' getSID puts SIDPrefix in front, so that prefix length is cut off to get back the raw
            ' number that follows "#" in the description.
            strippedSID = SID.Substring(theForm.SIDPrefix.Length)
            strippedDescript = strippedDescript.Replace("#" & strippedSID, "")
        End If
        strippedDescript = strippedDescript.Trim(" ")
        Return (strippedDescript)
    End Function
    ''' <summary>
    ''' Exports one document of type IMAGE to FullPath plus subFolderPath and uploads it in web
    ''' mode. eid and SiteCode are ByRef, so the values set here flow back to ExportImage. SiteCode
    ''' in particular is reused there for the share folder. A false result from the export call is
    ''' logged here. Failures that raise exceptions, including a failed stamp or blank, are caught
    ''' and logged by ExportImage.
    ''' </summary>
    Private Sub doExportImage(ByRef theForm As frmOption, ByRef Document As Object, ByRef Selected As Boolean, ByRef thisDoc As ExportLog.Document, ByRef Patient As ExportLog.Patient, ByRef UseId As Short, ByRef FullPath As String, ByRef subFolderPath As String, ByRef SiteCode As String, ByRef Folder As Object, ByRef eid As String, ByRef Ann As Boolean, ByRef PeerRev As Boolean)
        Dim Type As String = Document.Type
        Dim Descript As String = Document.Descript
        Dim VisibleID As String = Document.Visible_id
        If Type = "IMAGE" Then
            ' With Selected False every image is exported. Otherwise only documents whose SELECTED
            ' property is "T" are exported.
            If Selected = False Or (Document.GetProperty("SELECTED") = "T") Then
                thisDoc.Description = Descript
                thisDoc.Type = Type
                thisDoc.ID = VisibleID
                ' The log entry is added before any file work, so a later error added to thisDoc
                ' still shows under this patient.
                Patient.Documents.Add(thisDoc)
                Dim aPath As String
                ' Local and web runs both write here first. In web mode FullPath is the temporary
                ' export folder.
                If subFolderPath <> "" Then
                    If Not IO.Directory.Exists(FullPath & subFolderPath) Then
                        IO.Directory.CreateDirectory(FullPath & subFolderPath)
                    End If
                End If
                Dim eidInt As Integer = 0
                ' Resets the caller's eid because it is ByRef. ExportImage used the same variable
                ' for its directory suffix.
                eid = ""
                Dim sPath As String

                ' Picks the first free name: "Desc.jpg", then "Desc(1).jpg", "Desc(2).jpg" and so
                ' on. UseId = 1 names the file by description; any other value names it by visible
                ' ID. FullPath and subFolderPath both end in "\", so plain concatenation forms the
                ' path. With TIFF the names tested end in ".Tif" instead: "Desc.Tif", "Desc(1).Tif".
                Do
                    If UseId = 1 Then
                        sPath = Descript & eid & ".jpg"
                        sPath = fixName(sPath)
                        aPath = FullPath & subFolderPath & sPath
                    Else
                        sPath = VisibleID & eid & ".jpg"
                        sPath = fixName(sPath)
                        aPath = FullPath & subFolderPath & sPath
                    End If
                    eidInt += 1
                    eid = String.Format("({0})", eidInt)
                Loop While IO.File.Exists(If(theForm.rbJPEG.Checked, aPath, IO.Path.ChangeExtension(aPath, "Tif")))

                Dim b As Boolean = False
                Dim fileFormat As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Jpeg
                ' "JPEG" or "TIFF". doClinicalTrial and Peer take the TIFF save branch for anything
                ' other than "JPEG".
                Dim imageFormat As String = "JPEG"
                ' The TIFF branch switches both sPath and aPath to ".Tif", so the annotation copy,
                ' the upload name and the uniqueness test above all agree on the extension.
                If theForm.rbJPEG.Checked Then
                    b = Document.ExportImg(aPath)
                Else
                    sPath = IO.Path.ChangeExtension(sPath, "Tif")
                    aPath = IO.Path.ChangeExtension(aPath, "Tif")
                    b = Document.ExportImgNoCompTif(aPath)
                    fileFormat = System.Drawing.Imaging.ImageFormat.Tiff
                    imageFormat = "TIFF"
                End If

                ' b is the Boolean returned by the document's export call. Only when it is True
                ' does any further processing or upload happen.
                If b = True Then
                    ' Redraws the exported image with its annotations. The stored image is copied
                    ' next to its annotation file in a temp folder, opened through SOAnnatation,
                    ' and the result is written back over aPath in the chosen format.
                    If Ann = True Then
                        Dim SOcDoc As New SOAnnatation.cDoc
                        SOcDoc.Description = Descript
                        SOcDoc.Visible_id = VisibleID
                        SOcDoc.mag_power = Document.mag_power
                        Document.GetPixPerMM(SOcDoc.pxpermm, SOcDoc.pypermm, SOcDoc.pxerr, SOcDoc.pyerr)
                        ' Lies under the temporary SOPExport folder, which ExportImage deletes
                        ' after each folder.
                        Dim tPath As String = Environ("temp") & "\SOPExport\AnnHandler\"

                        If Not IO.Directory.Exists(tPath) Then
                            IO.Directory.CreateDirectory(tPath)
                        End If

                        Dim locationParts() As String
                        Dim storedFolder As String
                        Dim storedFile As String

                        ' Splits the stored location into its folder, keeping the trailing "\",
                        ' and its file name, so that annotation file names can be built next to
                        ' it.
                        locationParts = Document.AbsLocation.ToString.Split("\")
                        storedFile = locationParts(locationParts.Length - 1)

                        storedFolder = ""
                        For index As Integer = 0 To locationParts.Length - 2
                            storedFolder = storedFolder + locationParts(index) + "\"
                        Next


                        ' Looks for the annotation file first as the full stored name plus ".soa"
                        ' ("img.jpg.soa"), then with the last four characters swapped ("img.soa").
                        ' It is renamed to match the exported file, such as "Desc(1).soa". If
                        ' neither exists, nothing is copied.
                        If IO.File.Exists(storedFolder + storedFile + ".soa") Then
                            IO.File.Copy(storedFolder + storedFile + ".soa", tPath + sPath.Substring(0, sPath.Length - 4) + ".soa")
                        ElseIf (IO.File.Exists(storedFolder + storedFile.Substring(0, storedFile.Length - 4) + ".soa")) Then
                            IO.File.Copy(storedFolder + storedFile.Substring(0, storedFile.Length - 4) + ".soa", tPath + sPath.Substring(0, sPath.Length - 4) + ".soa")

                        End If

                        ' The exported image and its ".soa" now share a base name in tPath, and
                        ' ABSLocation points SOcDoc at that copy.
                        IO.File.Copy(aPath, tPath & sPath)

                        SOcDoc.ABSLocation = tPath & sPath

                        Dim theDoc As New SOAnnatation.Document(SOcDoc)

                        ' Open returns the rendered bitmap. FileMode.Create then truncates aPath
                        ' so the annotated image fully replaces the plain export.
                        Dim theBMP As System.Drawing.Bitmap = theDoc.Open(Ann)

                        Using fs As New IO.FileStream(aPath, IO.FileMode.Create)
                            theBMP.Save(fs, fileFormat)
                        End Using

                        theDoc = Nothing
                        theBMP.Dispose()
                        theBMP = Nothing
                    End If
                    ' Peer review and stamping exclude each other. Peer blanks the 20-pixel top
                    ' band, while the other branch writes a title into it.
                    If PeerRev = True Then
                        If Peer(aPath, imageFormat) <> 0 Then Throw New ApplicationException("The band could not be blanked.")
                    Else
                        ' Builds the stamp from the checked options in a fixed order: ID, SID,
                        ' description without SID, creation time, site name. With VISIDPrefix "V",
                        ' Visible_id "7" and SID "S42 ", checking ID and SID gives "V7 S42". With
                        ' only SID checked it gives " S42".
                        Dim sPathTitle As String = ""
                        If theForm.cbID.Checked Then
                            sPathTitle = theForm.VISIDPrefix + Folder.Visible_id
                        End If

                        If theForm.cbSID.Checked Then
                            Dim theSID As String = getSID(Folder.Descript, theForm.SIDPrefix)
                            sPathTitle = sPathTitle + " " + theSID.Trim(" ")
                        End If
                        If theForm.cbPatientName.Checked Then
                            Dim folderdescription As String = getFolderDescriptNoSid(Folder, theForm)
                            sPathTitle = sPathTitle & " " & folderdescription
                        End If
                        If theForm.cbDateTime.Checked Then
                            sPathTitle = sPathTitle + " " + Document.LocalFormatCreatedatetime
                        End If
                        If theForm.cbSiteName.Checked Then
                            sPathTitle = sPathTitle + " " + Document.Src_ste_nm
                        End If
                        ' With no option checked the title stays empty and the image is left
                        ' unstamped.
                        If sPathTitle <> "" Then
                            If doClinicalTrial(aPath, imageFormat, sPathTitle) <> 0 Then Throw New ApplicationException("The image could not be stamped.")

                        End If
                    End If
                    ' Shows the finished file in the progress form's view, so this runs after any
                    ' annotation, blanking or stamping has been saved.
                    Dim LFile As New LEADRasterClass
                    Dim LRasterIO As New LEADRasterIOClass
                    ' Unlock to enable uncompressed tif
                    LFile.UnlockSupport(CType(22, LTRASTERLib.RasterSupportLockConstants), "LEAD_UNLOCK_KEY_1")
                    LFile.UnlockSupport(CType(0, LTRASTERLib.RasterSupportLockConstants), "LEAD_UNLOCK_KEY_2")
                    LFile.UnlockSupport(CType(13, LTRASTERLib.RasterSupportLockConstants), "LEAD_UNLOCK_KEY_3")

                    fPr.changeViewPaintSizeMode(CType(3, LTRASTERVIEWLib.PaintSizeModeConstants))
                    LRasterIO.Load(fPr.LEADRasterView.Raster, aPath, 0, 0, 1)
                    fPr.changeViewForceRepaint()
                    ' SiteCode prefers the folder's Org_ste_id and falls back to Usr_ste_id when
                    ' that is empty.
                    If theForm.radWeb.Checked = True Then
                        SiteCode = Folder.Org_ste_id
                        If SiteCode = "" Then
                            SiteCode = Folder.Usr_ste_id
                        End If
                        Dim WebPath As String
                        ' Remote path layout: "\User[\Specialty]\SiteName (Code)\Descript
                        ' (VisibleId)\file", with "Anonymous" in place of Descript under peer
                        ' review. subFolderPath is not part of it, so date or session sub-folders
                        ' exist only locally.
                        If theForm.aSpecialty = "" Then
                            If PeerRev Then
                                WebPath = "\" + theForm.UserName + "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + "Anonymous" + " (" + Folder.Visible_id + ")" + "\" + sPath
                            Else
                                WebPath = "\" + theForm.UserName + "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + Folder.Descript + " (" + Folder.Visible_id + ")" + "\" + sPath
                            End If
                        Else
                            If PeerRev Then
                                WebPath = "\" + theForm.UserName + "\" + theForm.aSpecialty + "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + "Anonymous" + " (" + Folder.Visible_id + ")" + "\" + sPath
                            Else
                                WebPath = "\" + theForm.UserName + "\" + theForm.aSpecialty + "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + Folder.Descript + " (" + Folder.Visible_id + ")" + "\" + sPath
                            End If
                        End If
                        ' VerifyDirectory creates the remote folders level by level and returns
                        ' True, so UploadFile runs next.
                        If VerifyDirectory(theForm, WebPath) Then

                            UploadFile(theForm, aPath, WebPath)
                        End If
                    End If
                Else
                    ' Only a False return from the export call lands here. Exceptions thrown above
                    ' leave this method and are logged by ExportImage.
                    Dim anError As New ExportLog.anError
                    anError.Message = "Unknown error."
                    thisDoc.Errors.Add(anError)
                    foundError = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Collapses doubled separators in a stored path but keeps the first two characters, so a UNC
    ''' "\\" prefix survives. For example, "\\srv\share\\x.pdf" becomes "\\srv\share\x.pdf". Replace
    ''' is a single pass, so four backslashes become two.
    ''' </summary>
    Private Function FixDoubleBackslashIssue(ByVal aPath As String) As String
        If aPath.Length <= 2 Then
            Return aPath
        Else
            Return aPath.Substring(0, 2) + aPath.Substring(2).Replace("\\", "\")
        End If
    End Function
    ''' <summary>
    ''' Copies one non-image document as is, skipping the five listed types, unless the form is set
    ''' to export images only. It works out an extension, copies with copyFile, turns ".doc" files
    ''' through WordStuff, and uploads the result in web mode.
    ''' </summary>
    Private Sub doExportNonImage(ByRef theForm As frmOption, ByRef Document As Object, ByRef Selected As Boolean, ByRef thisDoc As ExportLog.Document, ByRef Patient As ExportLog.Patient, ByRef UseId As Short, ByRef FullPath As String, ByRef subFolderPath As String, ByRef SiteCode As String, ByRef Folder As Object)
        If theForm.rbImagesOnly.Checked = False Then
            Dim Type As String = Document.Type
            Dim Descript As String = Document.Descript
            Dim VisibleID As String = Document.Visible_id
            ' IMAGE is left to doExportImage. MED01, SOFORM01, CONS01 and REFER01 are never
            ' exported by either method.
            If Type <> "IMAGE" And Type <> "MED01" And Type <> "SOFORM01" And Type <> "CONS01" And Type <> "REFER01" Then
                If Selected = False Or (Document.GetProperty("SELECTED") = "T") Then
                    thisDoc.Description = Descript
                    thisDoc.Type = Type
                    thisDoc.ID = VisibleID
                    ' Added to the log before the copy, so a document with no usable extension
                    ' still appears without an error.
                    Patient.Documents.Add(thisDoc)
                    Dim absLocation As String = Document.AbsLocation

                    ' All copy steps below read from this cleaned path.
                    absLocation = FixDoubleBackslashIssue(absLocation)

                    Dim copied As Boolean = False
                    Dim extension As String = ""
                    Dim aPath As String = ""
                    If subFolderPath <> "" Then
                        If Not IO.Directory.Exists(FullPath & subFolderPath) Then
                            IO.Directory.CreateDirectory(FullPath & subFolderPath)
                        End If
                    End If

                    ' Tries to find an extension in this order: the description's own last four
                    ' characters, the stored file's extension, a three-letter Source, the
                    ' extension of Location, and then a fixed one for VIDEO or REPORTPP. If every
                    ' step fails, nothing is copied and no error is logged, though the document is
                    ' already in the log. The description is made a safe file name first.
                    Descript = fixName(Descript)
                    Dim exts As String = Descript
                    ' Like ".***" holds when the fourth-to-last character is ".", and the
                    ' description is then used as the whole file name. A description under four
                    ' characters goes on to the later fallbacks.
                    If exts.Length >= 4 AndAlso exts.Substring(exts.Length - 4, 4) Like ".***" Then
                        ' Example: Descript "scan.pdf" gives extension ".pdf". With UseId 1 the
                        ' file is "scan.pdf", otherwise it is "<VisibleID>.pdf".
                        extension = exts.Substring(exts.Length - 4, 4)
                        If UseId = 1 Then
                            aPath = FullPath & subFolderPath & "\" & exts
                        Else
                            aPath = FullPath & subFolderPath & "\" & VisibleID & extension
                        End If
                        ' copyFile may change aPath to a "(n)" name. That final name is what the
                        ' Word step and the upload see.
                        copyFile(absLocation, aPath)
                        copied = True
                    End If
                    If copied <> True Then
                        ' Second attempt: use the extension of the stored file itself, if that
                        ' file exists and has one.
                        If absLocation.Length > 0 Then
                            If IO.File.Exists(absLocation) Then
                                Dim fi As New IO.FileInfo(absLocation)
                                extension = fi.Extension
                                If Not String.IsNullOrEmpty(extension) Then
                                    If UseId = 1 Then
                                        aPath = System.IO.Path.Combine(IO.Path.Combine(FullPath, subFolderPath), Descript & extension)
                                    Else
                                        aPath = System.IO.Path.Combine(IO.Path.Combine(FullPath, subFolderPath), VisibleID & extension)
                                    End If
                                    copyFile(absLocation, aPath)
                                    copied = True
                                End If
                            End If
                        End If
                    End If
                    If copied = False Then
                        ' Third attempt: a Source of exactly three characters is used as the
                        ' extension, so "PDF" gives ".PDF".
                        Dim docSource As String = Document.Source
                        If docSource.Length = 3 Then
                            extension = "." & docSource
                            If UseId = 1 Then
                                aPath = FullPath & subFolderPath & "\" & Descript & extension
                            Else
                                aPath = FullPath & subFolderPath & "\" & VisibleID & extension
                            End If
                            copyFile(absLocation, aPath)
                            copied = True
                        End If
                    End If
                    If copied = False Then
                        ' Fourth attempt: take the extension from Location. Only the extension
                        ' comes from there; the bytes are still copied from absLocation.
                        Dim sourcePath As String = Document.Location
                        If sourcePath.Length > 0 Then
                            If IO.File.Exists(sourcePath) Then
                                Dim fi As New IO.FileInfo(sourcePath)
                                extension = fi.Extension
                                ' The dot is stripped and added back, so an extension with or
                                ' without a leading dot ends up as ".ext".
                                extension = extension.TrimStart(".")
                                If UseId = 1 Then
                                    aPath = FullPath & subFolderPath & "\" & Descript & "." & extension
                                Else
                                    aPath = FullPath & subFolderPath & "\" & VisibleID & "." & extension
                                End If
                                copyFile(absLocation, aPath)
                                copied = True
                            End If
                        End If
                    End If
                    If copied = False Then
                        ' Last resort, by type only: VIDEO gets ".avi" and REPORTPP gets ".ppt".
                        ' Any other type is left uncopied.
                        If Type = "VIDEO" Then
                            extension = ".avi"
                            If UseId = 1 Then
                                aPath = FullPath & subFolderPath & "\" & Descript & extension
                            Else
                                aPath = FullPath & subFolderPath & "\" & VisibleID & extension
                            End If
                            copyFile(absLocation, aPath)
                            copied = True
                        ElseIf Type = "REPORTPP" Then
                            extension = ".ppt"
                            If UseId = 1 Then
                                aPath = FullPath & subFolderPath & "\" & Descript & extension
                            Else
                                aPath = FullPath & subFolderPath & "\" & VisibleID & extension
                            End If
                            copyFile(absLocation, aPath)
                            copied = True
                        End If
                    End If
                    ' Only a final name ending in "doc", in any letter case, goes through
                    ' WordStuff.doWork, so "a.DOC" matches but "a.docx" does not. doWork's return
                    ' value replaces aPath, so the upload below sends that file.
                    Try
                        If aPath.Length > 0 Then
                            If aPath.Substring(aPath.Length - 3, 3).ToLower = "doc" Then
                                Dim aWordDoc As New WordStuff
                                aPath = aWordDoc.doWork(aPath)
                            End If

                        End If
                    Catch ex As Exception
                        Dim anError As New ExportLog.anError
                        anError.Message = "Before exporting any Word document, Please download the Microsoft Word Interop Assembly's for your specific version of Microsoft Word."
                        thisDoc.Errors.Add(anError)
                        foundError = True
                    End Try
                    ' In web mode the file sent is the one at aPath. Its remote name is the last
                    ' segment of aPath.
                    If copied = True Then
                        If theForm.radWeb.Checked = True Then
                            SiteCode = Folder.Org_ste_id
                            If SiteCode = "" Then
                                SiteCode = Folder.Usr_ste_id
                            End If
                            Dim split() As String
                            split = aPath.Split("\")
                            Dim WebPath As String
                            If theForm.aSpecialty = "" Then
                                ' Same layout as in doExportImage. Here "Anonymous" depends on the
                                ' form's cbPeer box rather than a PeerRev argument.
                                WebPath = "\" + theForm.UserName + "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + If(theForm.cbPeer.Checked, "Anonymous", Folder.Descript) + " (" + Folder.Visible_id + ")" + "\" + split(split.Length - 1)
                            Else
                                WebPath = "\" + theForm.UserName + "\" + theForm.aSpecialty + "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + If(theForm.cbPeer.Checked, "Anonymous", Folder.Descript) + " (" + Folder.Visible_id + ")" + "\" + split(split.Length - 1)
                            End If
                            If VerifyDirectory(theForm, WebPath) Then
                                UploadFile(theForm, aPath, WebPath)

                            End If


                        End If

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a complete export. For each folder it picks or creates the target directory, walks the
    ''' documents through both export methods with progress and cancel support, removes the temp
    ''' folder and, in web mode, shows the share form. It then writes the JSON log to
    ''' theForm.tempPath and reports errors with a message box.
    ''' </summary>
    Public Sub ExportImage(ByVal Path As String, ByVal Ann As Boolean, ByVal UseId As Short, ByVal Selected As Boolean, ByVal PeerRev As Boolean, ByRef theForm As frmOption, ByVal folderList As String())
        Dim Document, Documents As Object
        Dim Folder As Object
        ' Without a folder list only the application's current folder is exported.
        If folderList Is Nothing Then
            ReDim folderList(0)
            folderList(0) = g_ManagerApplication.AllFolders.Folder.Fld_id
        End If
        Dim FullPath As String = ""
        Dim SiteCode As String = ""
        Dim SubFoldersBySession As Boolean = False
        Dim SubFoldersByDate As Boolean = False
        ' Date takes precedence over session. With radNoSub checked, neither flag is set and all
        ' files go directly into FullPath.
        If theForm.radNoSub.Checked = False Then
            If theForm.radByDate.Checked = True Then
                SubFoldersByDate = True
            ElseIf theForm.radBySess.Checked = True Then
                SubFoldersBySession = True
            End If
        End If
        ' The settings block records the form's choices once, before any folder is processed.
        Dim theExportLog As New ExportLog
        theExportLog.ExportSettings.AllDocuments = theForm.rbAll.Checked
        theExportLog.ExportSettings.Annotations = theForm.cbAnnotation.Checked

        theExportLog.ExportSettings.StampID = theForm.cbID.Checked
        theExportLog.ExportSettings.StampSID = theForm.cbSID.Checked
        theExportLog.ExportSettings.StampPatientName = theForm.cbPatientName.Checked
        theExportLog.ExportSettings.StampDateTime = theForm.cbDateTime.Checked
        theExportLog.ExportSettings.StampSiteName = theForm.cbSiteName.Checked


        theExportLog.ExportSettings.ExportToLocalMachine = theForm.radLocal.Checked
        theExportLog.ExportSettings.ExportToWeb = theForm.radWeb.Checked
        theExportLog.ExportSettings.FileNameByDescription = theForm.rbDesc.Checked
        theExportLog.ExportSettings.FileNameByVisibleID = theForm.rbVID.Checked
        theExportLog.ExportSettings.FileTypeAsJPEG = theForm.rbJPEG.Checked
        theExportLog.ExportSettings.FileTypeAsUncomTiff = theForm.rbTIFF.Checked
        theExportLog.ExportSettings.NoSubFolders = theForm.radNoSub.Checked
        theExportLog.ExportSettings.PeerReview = theForm.cbPeer.Checked
        theExportLog.ExportSettings.SelectedDocuments = theForm.rbSelected.Checked
        theExportLog.ExportSettings.SubFoldersByDate = theForm.radByDate.Checked
        theExportLog.ExportSettings.SubFoldersBySession = theForm.radBySess.Checked
        theExportLog.ExportSettings.ImagesOnly = theForm.rbImagesOnly.Checked
        theExportLog.ExportSettings.IncludeName = theForm.cbIncludeName.Checked
        theExportLog.ExportSettings.KeepCurrentStamp = theForm.cbKeepCurrentStamp.Checked

        ' SaveLocation is filled only for local exports.
        If theForm.radLocal.Checked Then
            theExportLog.ExportSettings.SaveLocation = theForm.tbPath.Text
        Else
            theExportLog.ExportSettings.SaveLocation = ""
        End If

        If Not folderList Is Nothing Then
            Dim theFCount As Integer = folderList.Length
            Dim currentFolderCount As Integer = 0
            fPr.changeFolderMaxProgress(theFCount)
            ' Cancelling is checked before each document and again after each folder, so a cancel
            ' also stops the remaining folders.
            For Each aFolder As String In folderList
                Folder = g_ManagerApplication.AllFolders.Locate(aFolder, 0)
                Documents = Folder.Documents
                fPr.changeFolderProgress(currentFolderCount)
                fPr.changeFolderCount(currentFolderCount)
                Dim FolderTitle As String = Folder.Descript
                Dim eid As String = ""
                ' The directory name starts with VISIDPrefix and Visible_id, then adds the SID
                ' when present and, if cbIncludeName is set, the description without its SID.
                Dim sid As String = getSID(FolderTitle, theForm.SIDPrefix)
                sid = sid.Trim(" ")
                Dim sPathTitle As String = theForm.VISIDPrefix + Folder.Visible_id
                If sid <> "" Then
                    sPathTitle = sPathTitle + " " + sid

                End If
                If theForm.cbIncludeName.Checked Then
                    Dim nonSidTitle As String = getFolderDescriptNoSid(Folder, theForm)
                    sPathTitle = sPathTitle & " " & nonSidTitle
                    sPathTitle = sPathTitle.Trim(" ")

                End If
                ' A failure here, such as an empty Path that makes Substring throw, is logged at
                ' log level and the folder's documents are still attempted.
                Try

                    If theForm.radLocal.Checked Then
                        If Path.Substring(Path.Length - 1) <> "\" Then
                            Path = Path & "\"
                        End If
                        Dim eidInt As Short = 0
                        ' Picks the first free directory: "V7 S42", then "V7 S42(1)", "V7 S42(2)"
                        ' and so on. eid is reset for each folder.
                        Do
                            FullPath = Path & sPathTitle & eid
                            eidInt += 1
                            eid = String.Format("({0})", eidInt)

                        Loop While IO.Directory.Exists(FullPath)
                    Else
                        ' Web exports all use one temp folder, which is deleted after every
                        ' folder.
                        FullPath = Environ("temp") & "\SOPExport"
                    End If
                    ' FullPath gets a trailing "\" afterwards, which doExportImage relies on when
                    ' it joins paths with plain concatenation.
                    IO.Directory.CreateDirectory(FullPath)
                    FullPath = FullPath & "\"
                Catch ex As Exception
                    Dim anError As New ExportLog.anError
                    anError.Message = ex.Message
                    theExportLog.Errors.Add(anError)
                    foundError = True
                End Try
                ' Asked once per folder, modally, before any of its documents are exported.
                If theForm.radWeb.Checked = True Then
                    Dim specialtyForm As New frmSelSpecialty()
                    specialtyForm.Initialize(theForm)
                    specialtyForm.ShowDialog()
                End If
                ' Each exported folder becomes one Patient in the log, even if it has no
                ' documents.
                Dim thePatient As New ExportLog.Patient
                thePatient.Name = FolderTitle
                thePatient.ID = Folder.Visible_id

                theExportLog.Patients.Add(thePatient)

                Dim totalDocs As Integer = Documents.RecordCount
                Dim currentDocNum As Integer = 0
                fPr.changeDocumentMaxProgress(totalDocs)
                fPr.changeDocumentProgress(0)
                ' Clears any earlier cancel, so each folder starts uncancelled.
                fPr.doCancel = False
                fPr.Show()
                Try
                    ' MoveFirst and MoveNext are treated as successful while they return zero or
                    ' more. A negative result ends the document loop.
                    If Documents.MoveFirst >= 0 Then
                        Do
                            If fPr.doCancel Then
                                Exit Do
                            End If
                            Document = Documents.Document
                            currentDocNum += 1
                            fPr.changeDocumentProgress(currentDocNum)
                            fPr.changeDocumentDescript(Document.Descript)
                            fPr.changeDocumentCount(currentDocNum)
                            fPr.changeFolderDescript(FolderTitle)
                            ' Lets the progress form repaint and handle its cancel button between
                            ' documents.
                            System.Windows.Forms.Application.DoEvents()
                            Dim subFolderPath As String = ""

                            ' Sub-folder names come directly from the document's Createdate or
                            ' Session, followed by "\".
                            If SubFoldersByDate = True Then
                                subFolderPath = Document.Createdate & "\"
                            ElseIf SubFoldersBySession = True Then
                                subFolderPath = Document.Session & "\"
                            End If
                            Dim thisDoc As New ExportLog.Document
                            ' The two export calls are wrapped separately, so an exception in one
                            ' still lets the other run and the loop continue. Errors are attached
                            ' to this document's log entry.
                            Try
                                doExportNonImage(theForm, Document, Selected, thisDoc, thePatient, UseId, FullPath, subFolderPath, SiteCode, Folder)
                            Catch ex As Exception
                                Dim anError As New ExportLog.anError
                                anError.Message = ex.Message
                                thisDoc.Errors.Add(anError)
                                foundError = True
                            End Try

                            Try
                                doExportImage(theForm, Document, Selected, thisDoc, thePatient, UseId, FullPath, subFolderPath, SiteCode, Folder, eid, Ann, PeerRev)
                            Catch ex As Exception
                                Dim anError As New ExportLog.anError
                                anError.Message = ex.Message
                                thisDoc.Errors.Add(anError)
                                foundError = True
                            End Try

                        Loop While Documents.MoveNext >= 0
                    End If


                Catch ex As Exception
                    Dim anError As New ExportLog.anError
                    anError.Message = ex.Message
                    theExportLog.Errors.Add(anError)
                    foundError = True
                End Try

                ' Removes the temp export tree, including the annotation copies, after every
                ' folder. In web mode this deletes the local copies of the uploaded files.
                If IO.Directory.Exists(Environ("temp") & "\SOPExport\") Then
                    IO.Directory.Delete(Environ("temp") & "\SOPExport\", True)
                End If

                ' theWFolder matches the remote path used for uploads but leaves out the user
                ' segment. SiteCode is whatever doExportImage or doExportNonImage last set through
                ' the ByRef argument.
                If theForm.radWeb.Checked = True Then
                    Dim shareForm As New frmFileShare
                    Dim theWFolder As String
                    If theForm.aSpecialty = "" Then
                        If PeerRev Then
                            theWFolder = "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + "Anonymous" + " (" + Folder.Visible_id + ")" + "\"
                        Else
                            theWFolder = "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + FolderTitle + " (" + Folder.Visible_id + ")" + "\"
                        End If
                    Else

                        If PeerRev Then

                            theWFolder = "\" + theForm.aSpecialty + "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + "Anonymous" + " (" + Folder.Visible_id + ")" + "\"
                        Else
                            theWFolder = "\" + theForm.aSpecialty + "\" + Folder.Src_ste_nm + " (" + SiteCode + ")" + "\" + FolderTitle + " (" + Folder.Visible_id + ")" + "\"
                        End If
                    End If
                    shareForm.initialize(theForm.UserName, theForm.Password, theWFolder)
                    shareForm.Show()
                End If


                currentFolderCount += 1
                fPr.changeFolderProgress(currentFolderCount)
                fPr.changeFolderCount(currentFolderCount)
                ' Checked after the counters are updated, so the progress shows the folder that
                ' was just finished.
                If fPr.doCancel Then
                    Exit For
                End If
            Next
        End If

        'Load the newtonsoft json dll
        Dim appDir As String = System.AppDomain.CurrentDomain.BaseDirectory
        ' The JSON library is loaded from the application directory at run time, and
        ' SerializeObject is called by reflection with the log as its only argument.
        Dim dllpath As String = IO.Path.Combine(appDir, "Newtonsoft.Json.2.0RT.dll")
        Dim newtonasm As Reflection.Assembly = System.Reflection.Assembly.LoadFrom(dllpath)
        Dim jsonconvert As Type = newtonasm.GetType("Newtonsoft.Json.JsonConvert")
        Dim thejsonEXport As String = jsonconvert.InvokeMember("SerializeObject", Reflection.BindingFlags.InvokeMethod, System.Type.DefaultBinder, newtonasm, New Object() {theExportLog})

        Dim dta As String = ""
        Dim fName As String = ""
        ' The current time is turned into text with the current culture, then spaces, colons and
        ' both slash kinds are removed so it can be used in a file name.
        dta = System.DateTime.Now
        dta = dta.Replace(" ", "")
        dta = dta.Replace(":", "")
        dta = dta.Replace("\", "")
        dta = dta.Replace("/", "")

        ' tempPath is used with plain concatenation, so it must already end in a separator.
        fName = theForm.tempPath & "SOImageExportLog(" & dta & ").JSON"

        IO.File.WriteAllText(fName, thejsonEXport)
        ' The log is always written. The message box appears only if an error was recorded.
        If foundError = True Then
            MsgBox("Export completed with errors." & Environment.NewLine & "Please review the ExportLog located at:" & Environment.NewLine & fName, MsgBoxStyle.Critical, "Found Errors")
        End If

        fPr.Hide()
    End Sub

    ''' <summary>
    ''' Returns SIDPrefix, the text between the first "#" and the next space or comma, and a
    ''' trailing space. It returns "" when there is no "#". Callers trim the result.
    ''' </summary>
    Private Function getSID(ByVal FolderDescript As String, ByVal SIDPrefix As String)
        Dim SID As String = ""
        Dim arBal As String()
        Dim str() As String = {"#"}
        Dim ar() As String
        ' Example: "Ward #42, B" splits into {"Ward ", "42, B"}. Then "42," is taken and "42" is
        ' kept, giving "S42 " for prefix "S". A description that starts with "#", such as "#42 B",
        ' yields one piece and so no SID.
        ar = FolderDescript.Split(str, StringSplitOptions.RemoveEmptyEntries)
        If ar.Length >= 2 Then

            arBal = ar(1).Split(" ")
            arBal = arBal(0).Split(",")
            If arBal.Length >= 1 Then
                SID = SIDPrefix & arBal(0).Trim & " "

            End If
        End If
        Return SID
    End Function
    Private Sub DeleteItems(ByRef theForm As frmOption, ByVal ItemToDelete As String)
        Dim aDeleteItemsResult As New FAWS.DeleteItemsResult
        Dim ItemsToDelete(1) As FAWS.ItemToDelete
        ItemsToDelete(0).Path = ItemToDelete
        ItemsToDelete(0).Type = "file"
        aDeleteItemsResult = FAWAPI.DeleteItems(theForm.Token, ItemsToDelete)
        aDeleteItemsResult = Nothing
    End Sub
    ''' <summary>
    ''' Creates every remote level of a file path, starting with the second folder. For "\U\Site
    ''' (C)\Pat (7)\f.jpg" the split gives {"", "U", "Site (C)", "Pat (7)", "f.jpg"}. Counts 2 and 3
    ''' then build "\U\Site (C)\" and "\U\Site (C)\Pat (7)\". The user level A(1) is not created
    ''' here.
    ''' </summary>
    Public Function VerifyDirectory(ByRef theForm As frmOption, ByVal Path As String) As Boolean
        Dim A() As String = Path.Split("\")
        Dim FolderName As String
        FolderName = A(A.Length - 2)
        For count As Integer = 2 To A.Length - 2
            Dim chkcount As Integer = 0
            Dim CheckPath As String = ""
            Do While chkcount <= count
                CheckPath = CheckPath & A(chkcount) & "\"
                chkcount = chkcount + 1
            Loop
            CreateFolder(theForm, CheckPath, FolderName)
        Next
        ' The results of CreateFolder are not checked, so the upload is attempted regardless.
        Return True
    End Function
    ''' <summary>
    ''' Splits a level path into its parent and last folder. For "\U\Site (C)\" it calls FAWAPI with
    ''' parent "" and name "Site (C)". For "\U\Site (C)\Pat (7)\" it calls with parent "\U\Site (C)"
    ''' and name "Pat (7)". Any NewFolderName argument is replaced.
    ''' </summary>
    Public Function CreateFolder(ByRef theForm As frmOption, ByVal Path As String, ByVal NewFolderName As String)
        Dim aCreateFolderResult As New FAWS.CreateFolderResult
        Dim A() As String = Path.Split("\")
        Dim loopCount As Integer = 0
        Path = ""
        Do While loopCount <= A.Length - 3
            Path = Path & A(loopCount) & "\"
            loopCount = loopCount + 1
        Loop
        NewFolderName = A(A.Length - 2)
        Path = Path.Substring(0, Path.Length - 1)
        ' A parent with only one segment, the user folder, is sent as an empty path.
        If Path.Remove(0, 1).Contains("\") = False Then
            Path = ""
        End If
        aCreateFolderResult = FAWAPI.CreateFolder(theForm.Token, Path, NewFolderName)
        ' Returns False when the service reports an error message, otherwise True.
        If aCreateFolderResult.ErrorMessage <> "" Then
            CreateFolder = False
        Else
            CreateFolder = True
        End If
        aCreateFolderResult = Nothing
    End Function

    ''' <summary>
    ''' Copies FromStream to ToStream in chunks of BufferSize bytes until Read returns 0. A
    ''' BufferSize of 0 copies nothing.
    ''' </summary>
    Public Sub TransferData(ByVal FromStream As System.IO.Stream, ByVal ToStream As System.IO.Stream, ByVal BufferSize As Integer)
        Dim buffer((BufferSize - 1)) As Byte
        Do
            Dim bytesRead As Integer = FromStream.Read(buffer, 0, buffer.Length)
            ' A Read of 0 bytes marks the end of the source stream.
            If bytesRead = 0 Then
                Exit Sub
            End If
            ToStream.Write(buffer, 0, bytesRead)
        Loop
    End Sub
    ''' <summary>
    ''' Sends a file in chunks of up to 20,000,001 bytes, since a VB array bound is inclusive.
    ''' TotalSize is the offset of each chunk. For 45,000,000 bytes the chunks are 20,000,001,
    ''' 20,000,001 and 4,999,998 at offsets 0, 20,000,001 and 40,000,002, and only the third is
    ''' flagged last.
    ''' </summary>
    Private Sub UploadLargeFile(ByRef theForm As frmOption, ByVal LocalFile As String, ByVal FAPath As String)
        Dim aAppendChunkResult As New FAWS.AppendChunkResult
        Dim LocalFileStream As New System.IO.FileStream(LocalFile, IO.FileMode.Open, IO.FileAccess.Read)
        Dim DataBuffer(20000000) As Byte
        Dim ByteCount As Integer
        ByteCount = LocalFileStream.Read(DataBuffer, 0, DataBuffer.Length)
        Dim LastChunkFlag As Boolean = False
        Dim TotalSize As Integer = 0
        Dim BytesTransComplete As Integer = 0
        Do While ByteCount > 0
            BytesTransComplete = BytesTransComplete + ByteCount
            ' The last chunk is the one that brings the running total up to the file length.
            If BytesTransComplete >= LocalFileStream.Length Then
                LastChunkFlag = True
            End If
            aAppendChunkResult = FAWAPI.AppendChunk(theForm.Token, FAPath, DataBuffer, TotalSize, ByteCount, LastChunkFlag)
            TotalSize = TotalSize + ByteCount
            ' On failure the error is shown in a message box and the upload stops. Nothing is
            ' thrown or written to the export log.
            If aAppendChunkResult.ChunkAppended = False Or aAppendChunkResult.ErrorMessage <> "" Then
                MsgBox(aAppendChunkResult.ErrorMessage)
                LocalFileStream.Close()
                Exit Sub
            End If
            ByteCount = LocalFileStream.Read(DataBuffer, 0, DataBuffer.Length)
        Loop
        LocalFileStream.Close()
    End Sub
    ''' <summary>
    ''' Files of 20,000,000 bytes or more go through UploadLargeFile. Smaller files are read whole
    ''' into one buffer and sent with a single call.
    ''' </summary>
    Public Sub UploadFile(ByRef theForm As frmOption, ByVal LocalFile As String, ByVal FAPath As String)
        Dim LocalFileStruct As System.IO.FileInfo
        LocalFileStruct = New System.IO.FileInfo(LocalFile)
        If LocalFileStruct.Length >= (20000000) Then ' 20 MB
            UploadLargeFile(theForm, LocalFile, FAPath)
            Exit Sub
        End If
        Dim aUploadFileResult As New FAWS.UploadFileResult
        Dim FileInfoObj As System.IO.FileInfo
        Dim FileStreamObj As System.IO.FileStream
        Dim FileLengthInBytes As Long
        FileInfoObj = New System.IO.FileInfo(LocalFile)
        FileStreamObj = FileInfoObj.OpenRead
        FileLengthInBytes = FileStreamObj.Length
        ' An empty file is not sent and only a message box reports it.
        If FileLengthInBytes > 0 Then
            Dim TheBuffer(CInt(FileLengthInBytes - 1)) As Byte
            FileStreamObj.Read(TheBuffer, 0, CInt(FileLengthInBytes))
            FileStreamObj.Close()
            aUploadFileResult = FAWAPI.UploadFile(theForm.Token, FAPath, TheBuffer)
            ' Upload errors are shown only as a message box and do not set foundError.
            If aUploadFileResult.ErrorMessage <> "" Then
                MsgBox("uploadfile: " & aUploadFileResult.ErrorMessage)
            Else

            End If
        Else
            FileStreamObj.Close()
            MsgBox("Error: File error")
        End If
    End Sub

    ''' <summary>
    ''' Fills a 20-pixel band across the top in light grey, writes StampTitle in it and saves over
    ''' ImgPath. The font size follows the image width: over 520 px gives 12, 161 to 520 px gives 9,
    ''' and 160 px or less gives 5. Returns 0 on success and 1 after showing the exception;
    ''' doExportImage then logs the document's error and uploads nothing.
    ''' </summary>
    Public Function doClinicalTrial(ByVal ImgPath As String, ByVal imageFormat As String, ByVal StampTitle As String)
        Try
            Dim RasterProc As New LEADRasterProcess
            Dim TheRaster As New LEADRasterClass
            Dim LRasterIO As New LEADRasterIOClass
            Dim FXDStuff As New LEADRasterFXD

            ' ImgPath is the file that doExportImage just wrote, and it is overwritten in place
            ' below.
            LRasterIO.Load(TheRaster, ImgPath, 0, 0, 1)

            ' Selects a region covering the full width and the top 20 pixels, so the fill covers
            ' only that band. The region is freed before the text is drawn.
            TheRaster.SetRgnRect(0, 0, TheRaster.BitmapWidth, 20, LTRASTERLib.RgnCombineModeConstants.L_RGN_SET)
            RasterProc.Fill(TheRaster, RGB(192, 192, 192))
            TheRaster.FreeRgn()

            FXDStuff.TextTop = 0
            FXDStuff.TextLeft = 0
            FXDStuff.TextWidth = TheRaster.BitmapWidth
            FXDStuff.TextHeight = 20
            FXDStuff.Font.Name = "Courier"
            ' 12 is the default, and the checks below lower it for narrower images. For example, a
            ' 300-pixel-wide image gets size 9.
            FXDStuff.Font.Size = 12
            If TheRaster.BitmapWidth > 520 Then
                FXDStuff.Font.Size = 12
            End If
            If TheRaster.BitmapWidth <= 520 And TheRaster.BitmapWidth > 320 Then
                FXDStuff.Font.Size = 9
            End If
            If TheRaster.BitmapWidth <= 320 And TheRaster.BitmapWidth > 160 Then
                FXDStuff.Font.Size = 9
            End If
            If TheRaster.BitmapWidth <= 160 Then
                FXDStuff.Font.Size = 5
            End If
            FXDStuff.Font.Bold = False
            FXDStuff.DrawFontColor = RGB(64, 64, 64)
            FXDStuff.TextAngle = 0
            FXDStuff.TextHiliteColor = RGB(255, 255, 255)
            FXDStuff.DrawPersistence = True
            FXDStuff.DrawText(TheRaster, 0, StampTitle, 0)

            'save 
            If imageFormat = "JPEG" Then
                LRasterIO.Save(TheRaster, ImgPath, LTRASTERIOLib.RasterFileConstants.FILE_JPEG, 24, CType(20, LTRASTERIOLib.QFactorConstants), 0)
            Else
                LRasterIO.Save(TheRaster, ImgPath, CType(3, LTRASTERIOLib.RasterFileConstants), 24, CType(2, LTRASTERIOLib.QFactorConstants), 0)
            End If

            ' Frees the loaded bitmap only after it has been saved.
            TheRaster.Free()
            Return 0
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1
        End Try
    End Function


    ''' <summary>
    ''' Blanks the top 20 pixels across the full width in light grey and saves over ImgPath in the
    ''' same format. Returns 0 on success and 1 after showing the exception. doExportImage then
    ''' throws, and ExportImage logs the error.
    ''' </summary>
    Public Function Peer(ByVal ImgPath As String, ByVal imageFormat As String)
        Try
            Dim RasterProc As New LEADRasterProcess
            Dim TheRaster As New LEADRasterClass
            Dim LRasterIO As New LEADRasterIOClass

            LRasterIO.Load(TheRaster, ImgPath, 0, 0, 1)

            TheRaster.SetRgnRect(0, 0, TheRaster.BitmapWidth, 20, LTRASTERLib.RgnCombineModeConstants.L_RGN_SET)
            RasterProc.Fill(TheRaster, RGB(192, 192, 192))

            ' Any imageFormat other than "JPEG" takes the TIFF-style save.
            If imageFormat = "JPEG" Then
                LRasterIO.Save(TheRaster, ImgPath, LTRASTERIOLib.RasterFileConstants.FILE_JPEG, 24, CType(20, LTRASTERIOLib.QFactorConstants), 0)
            Else
                LRasterIO.Save(TheRaster, ImgPath, CType(3, LTRASTERIOLib.RasterFileConstants), 24, CType(2, LTRASTERIOLib.QFactorConstants), 0)
            End If
            TheRaster.Free()
            Return 0
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Loads ImgPath into the progress form's view, applies the annotation file at AnnotationPath,
    ''' and saves the result to TargetPath with the same save arguments as the JPEG branches.
    ''' Returns 0 on success and -1 when any step fails.
    ''' </summary>
    Public Function Annotation(ByVal MMX As Double, ByVal MMY As Double, ByVal ImgPath As String, ByVal AnnotationPath As String, ByVal TargetPath As String) As Short
        ' The outer handler covers setup before loading, such as unlocking and creating the
        ' annotation tools. The inner one covers loading, annotating and saving. Both report with
        ' a message box and end with -1.
        Try
            fPr.Show()
            Dim RasterAL As New LEADRasterClass
            Dim LRasterIO As New LEADRasterIOClass

            RasterAL.UnlockSupport(CType(22, LTRASTERLib.RasterSupportLockConstants), "LEAD_UNLOCK_KEY_1")
            RasterAL.UnlockSupport(CType(0, LTRASTERLib.RasterSupportLockConstants), "LEAD_UNLOCK_KEY_2")
            RasterAL.UnlockSupport(CType(13, LTRASTERLib.RasterSupportLockConstants), "LEAD_UNLOCK_KEY_3")

            Dim AnnTool1 As New SOAnnTools.AnnTools

            AnnTool1.PixPerMMX = MMX
            AnnTool1.PixPerMMY = MMY

            Try
                fPr.changeViewPaintSizeMode(CType(3, LTRASTERVIEWLib.PaintSizeModeConstants))
                LRasterIO.Load(fPr.LEADRasterView.Raster, ImgPath, 0, 0, 1)
                ' The annotations are attached to the progress form's raster, so the progress form
                ' is shown first and the realized annotations are saved together with that raster.
                AnnTool1.SOLTAnn.AnnParentRasterView = fPr.LEADRasterView.Raster
                AnnTool1.OpenFile(AnnotationPath)
                AnnTool1.SOLTAnn.AnnRealize(False)
                fPr.changeViewForceRepaint()
                LRasterIO.Save(fPr.LEADRasterView.Raster, TargetPath, LTRASTERIOLib.RasterFileConstants.FILE_JPEG, 24, CType(20, LTRASTERIOLib.QFactorConstants), 0)
                ' Dis is called only on the success path, before 0 is returned.
                AnnTool1.Dis()
                Return 0
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            Return -1
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Return -1
    End Function


    ''' <summary>
    ''' Sets the progress form's document bar to 0 of 100 before any export runs.
    ''' </summary>
    Public Sub New()
        fPr.changeDocumentMaxProgress(100)
        fPr.changeDocumentProgress(0)
    End Sub

    ''' <summary>
    ''' Everything written into the JSON log: the settings, one Patient per exported folder, and
    ''' errors at log level such as directory creation failures. Its public fields are what get
    ''' serialized.
    ''' </summary>
    Class ExportLog
        Public ExportSettings As New settings
        Public Patients As New List(Of Patient)
        ''' <summary>
        ''' Errors that belong to no single document, such as a failure to create a folder's
        ''' directory or to walk its documents.
        ''' </summary>
        Public Errors As New List(Of anError)
        ''' <summary>
        ''' The form's option states as they were when ExportImage started, one flag per radio or
        ''' check box.
        ''' </summary>
        Class settings
            Public SaveLocation As String
            Public AllDocuments As Boolean
            Public SelectedDocuments As Boolean
            Public FileNameByDescription As Boolean
            Public FileNameByVisibleID As Boolean
            Public FileTypeAsJPEG As Boolean
            Public FileTypeAsUncomTiff As Boolean
            Public Annotations As Boolean
            Public StampID As Boolean
            Public StampSID As Boolean
            Public StampPatientName As Boolean
            Public StampDateTime As Boolean
            Public StampSiteName As Boolean
            Public PeerReview As Boolean
            Public KeepCurrentStamp As Boolean
            Public NoSubFolders As Boolean
            Public SubFoldersBySession As Boolean
            Public SubFoldersByDate As Boolean
            Public ExportToLocalMachine As Boolean
            Public ExportToWeb As Boolean
            Public IncludeName As Boolean
            Public ImagesOnly As Boolean
        End Class
        ''' <summary>
        ''' One per exported folder. Name is the raw folder description and ID is its Visible_id.
        ''' </summary>
        Class Patient
            Public Name As String
            Public ID As String
            Public Documents As New List(Of Document)
        End Class
        ''' <summary>
        ''' One per document accepted by either export method. Errors collects the failures caught
        ''' for that document.
        ''' </summary>
        Class Document
            Public Description As String
            Public Type As String
            Public ID As String
            Public Errors As New List(Of anError)
        End Class
        ''' <summary>
        ''' Holds only the exception text or one of the fixed messages set in this class.
        ''' </summary>
        Class anError
            Public Message As String
        End Class
    End Class
End Class
