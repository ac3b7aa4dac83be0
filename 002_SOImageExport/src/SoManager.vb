' Implements a COM-visible set of document-manager callbacks for a host application. SetCallback
' stores the host's application and event objects in shared globals and reads the ADMIN right, so
' it must run before NewDoc or GetManagerSettings, which both go through g_ManagerApplication.
' NewDoc does the real work: it reads export options from params, checks rights, shows two dialogs
' in turn and hands the choices to SOExport.ExportImage. Most other callbacks write debug output
' and return fixed values. HandleEvent routes quit and logout events to Quit, which tells the host
' and clears the globals.
Imports System.Runtime.InteropServices
Imports StoredObjectAPI
Imports SOAnnatation
Imports Microsoft.Win32
Imports System.Net
Imports Microsoft.Office.Interop


''' <summary>
''' The three GUID constants fix the COM identities of the class, its interface and its events
''' interface; changing them breaks existing COM registrations.
''' </summary>
<ComClass(SoManager.ClassId, SoManager.InterfaceId, SoManager.EventsId)> _
Public Class SoManager

    ' /* Event ID's */
    Private Const MAINQUERYCHANGE As Integer = 1
    Private Const MAINQUERYPARAMCHANGE As Integer = 2
    Private Const CURRENTFOLDERCHANGE As Integer = 3
    Private Const USERLOGIN As Integer = 4
    Private Const USERLOGOUT As Integer = 5
    Private Const CURRENTFOLDERINFOCHANGE As Integer = 6
    Private Const DOCUMENTLISTCHANGE As Integer = 7
    Private Const APPQUITTING As Integer = 8

    Private Const FOLDERADDED As Integer = 9
    Private Const FOLDERDELETED As Integer = 10
    Private Const FOLDERCHANGED As Integer = 11
    Private Const INSTRUMENTCHANGED As Integer = 12

    ' /* Can Event ID's */
    Private Const CANFOLDERCHANGE As Integer = 1000
    Private Const CANUSEREXIT As Integer = 1001
    Private Const CANAPPQUIT As Integer = 1002

    ' /* Communication module events */
    Private Const COMM_CONFERENCEADDED As Integer = 2001
    Private Const COMM_CONFERENCEREMOVED As Integer = 2002
    Private Const COMM_CONFERENCEUPDATED As Integer = 2003
    Private Const COMM_MEMBERADDED As Integer = 2004
    Private Const COMM_MEMBERREMOVED As Integer = 2005
    Private Const COMM_MEMBERUPDATED As Integer = 2006
    Private Const COMM_DATACHANNELAVAILABLE As Integer = 2007
    Private Const NEV_COMM_LAUNCHEDBYREMOTE As Integer = 2008
    Private Const NEV_COMM_FOLDERSENT As Integer = 2009
    Private Const NEV_COMM_FOLDERRECEIVED As Integer = 2010

    ' StreamOrDocument Values
    Private Const SOD_CORRUPTED As Integer = (-3)
    Private Const SOD_ENDOFSTREAM As Integer = (0)    ' end of stream, or error
    Private Const SOD_BLOCKBEGIN As Integer = (1)     ' begin block with signature (sig read in)
    Private Const SOD_BLOCKEND As Integer = (2)       ' end block marker

    ' /* Field ID's */
    Private Const FID_MYVALUE1 As Integer = 1001
    Private Const FID_MYVALUE2 As Integer = 1002

    Public Event Open()
    Public Const ClassId As String = "694b29c9-5b1b-4aa0-819b-4886b6e77aed"
    Public Const InterfaceId As String = "38d9d8fc-d0b8-4d3d-8047-65a142c1bd11"
    Public Const EventsId As String = "4197efb3-8c39-4e54-bc1b-2c29ac143b52"
    Public Admin As Boolean


    ''' <summary>
    ''' Manager is a shared reference to this instance; Quit sets it back to Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Manager = Me
        Debug.Write("New" & vbCrLf)

    End Sub
    ''' <summary>
    ''' Returns False for any doc.
    ''' </summary>
    Public Function ActivateDoc(ByVal doc As Object) As Boolean
        Debug.Write("ActivateDoc")
        Return False

    End Function

    Public Function DeleteDoc(ByVal doc As Object) As Boolean
        Debug.Write("DeleteDoc")
        Return True
    End Function

    ''' <summary>
    ''' Returns True for any action; the Open and Print branches do nothing.
    ''' </summary>
    Public Function DoAction(ByVal doc As Object, ByVal action As String, ByVal params As String) As Boolean
        Debug.Write("Action" & " " & action & vbCrLf)

        Select Case action
            Case "Open"
            Case "Print"
        End Select

        Return True
    End Function

    ''' <summary>
    ''' The Long eventId is compared with the Integer constants, e.g. 8 (APPQUITTING), 1002
    ''' (CANAPPQUIT) or 5 (USERLOGOUT) call Quit, while 3 and 1000 match but do nothing; the result
    ''' is 0 in every case.
    ''' </summary>
    Public Function HandleEvent(ByVal eventId As Long, ByVal param As Long) As Integer
        Debug.Write("HandleEvent" & " " & Str(eventId) & " " & "Param" & " " & param)
        Select Case eventId
            Case APPQUITTING, CANAPPQUIT : Quit()
            Case USERLOGOUT : Quit()
            Case CURRENTFOLDERCHANGE
            Case CANFOLDERCHANGE
        End Select
        Return 0
    End Function

    Public Function HasStreamData(ByVal doc As Object) As Boolean
        Debug.Write("HasStreamData")
        Return True


    End Function

    Public Function IsDocOpen(ByVal doc As Object) As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Returns False on every path, including the Exit Function branches, so the caller cannot tell
    ''' a completed export from a refusal or an error.
    ''' </summary>
    Public Function NewDoc(ByVal doctype As String, ByVal Folder As Object, ByVal params As String) As Boolean
        Dim strFolderIDs() As String
        Dim sString As String
        Dim iType As Short


        Try
            Dim Completed As Boolean = False
            Dim SOExport As SOExport = New SOExport
            Dim frmOption As frmOption = New frmOption
            Dim attForm As SSAtt = New SSAtt

            ' A "MultipleExport:" prefix (15 characters) switches to multi-folder export, e.g.
            ' "MultipleExport:12,34" gives strFolderIDs {"12","34"} and disables the selected-only
            ' and web options; any other params leaves strFolderIDs as Nothing.
            If (params.Length >= 15) Then
                If (params.Substring(0, 15) = "MultipleExport:") Then
                    sString = params.Substring(15)
                    strFolderIDs = sString.Split(",")
                    frmOption.rbSelected.Enabled = False
                    frmOption.rbSelected.Checked = False
                    frmOption.radWeb.Checked = False
                    frmOption.radWeb.Enabled = False


                End If
            End If


            ' Single export needs EXPORTDOCS, multi-folder export needs ARCHIVE; because Split
            ' always returns at least one element, "MultipleExport:" alone still yields {""} and
            ' takes the ARCHIVE branch.
            If strFolderIDs Is Nothing Then
                If Not g_ManagerApplication.SecurityManager.HasRight("EXPORTDOCS") Then
                    MsgBox("Must have the 'Export Documents' right to continue.", MsgBoxStyle.Exclamation, "Privilege Error")
                    Exit Function
                End If



            ElseIf strFolderIDs.Length > 0 Then
                If Not g_ManagerApplication.SecurityManager.HasRight("ARCHIVE") Then
                    MsgBox("Must have the 'Archive' right to continue.", MsgBoxStyle.Exclamation, "Privilege Error")
                    Exit Function
                End If


            End If


            ' The attachment dialog comes first; if it is cancelled, the options form is never
            ' shown.
            If (attForm.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                If (frmOption.ShowDialog = Windows.Forms.DialogResult.OK) Then

                    ' iType is 1 when rbDesc is checked and 0 otherwise, and is passed to
                    ' ExportImage.
                    iType = 0
                    If frmOption.rbDesc.Checked = True Then
                        iType = 1
                    Else
                        iType = 0
                    End If
                    ' The web path connects only if no token is held yet; an empty Token after
                    ' that attempt means login failed, so Completed stays False and ExportImage is
                    ' not called.
                    If frmOption.radWeb.Checked = True Then

                        If (frmOption.Token = "") Then
                            frmOption.ConnectToFA()
                        End If



                        If (frmOption.Token = "") Then

                            ' The login error is shown only when anError is empty and LoginResult
                            ' carries a non-empty message.
                            If (frmOption.anError = "") Then
                                If frmOption.LoginResult.ErrorMessage <> "" Then
                                    If Not frmOption.LoginResult.ErrorMessage Is Nothing Then
                                        MsgBox("Error " & frmOption.LoginResult.ErrorMessage)
                                    End If
                                End If
                            End If

                        Else
                            Completed = True
                            SOExport.ExportImage(frmOption.FileLocation, frmOption.cbAnnotation.Checked, iType, frmOption.rbSelected.Checked, frmOption.cbPeer.Checked, frmOption, strFolderIDs)

                        End If

                    Else
                        Completed = True
                        SOExport.ExportImage(frmOption.FileLocation, frmOption.cbAnnotation.Checked, iType, frmOption.rbSelected.Checked, frmOption.cbPeer.Checked, frmOption, strFolderIDs)
                    End If


                    ' Completed is False only on the web path after a failed login.
                    If Not Completed Then
                        MsgBox("Authorization Failed For User: " & frmOption.UserName & vbCrLf & "To resolve this issue, please contact Northwind Medical Software Ltd.")
                    End If
                End If
                frmOption.Dispose()
            End If
            attForm.Dispose()

        Catch ex As Exception
            ' Any exception whose text contains "Interop" is reported as missing Word interop
            ' assemblies; all others show the full exception text.
            If ex.ToString Like "*Interop*" Then

                MsgBox("Error: Please download the Microsoft Word Interop Assemblys for your specific version of Microsoft Word.", MsgBoxStyle.OkOnly)
            Else
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "NewDoc")
            End If
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Tells the host it is quitting, then clears both globals and Manager; NewDoc and
    ''' GetManagerSettings then need SetCallback to run again before they can use
    ''' g_ManagerApplication.
    ''' </summary>
    Public Sub Quit()
        If Not g_ManagerEvents Is Nothing Then
            g_ManagerEvents.Quitting()
        End If
        g_ManagerEvents = Nothing
        g_ManagerApplication = Nothing
        Debug.Write("Quit")
        Manager = Nothing

        GC.Collect()

        Me.Finalize()

    End Sub

    ''' <summary>
    ''' The globals must be assigned before GetManagerSettings, which reads g_ManagerApplication.
    ''' </summary>
    Public Function SetCallback(ByVal ManagerEvents As Object, ByVal managerApp As Object) As Boolean
        Debug.Write("GetManagerSettimgs" & vbCrLf)
        g_ManagerApplication = managerApp
        g_ManagerEvents = ManagerEvents
        GetManagerSettings()
        Return True
    End Function

    Public Function SaveToStream(ByVal doc As Object, ByVal stream As Object) As Integer
        Debug.Write("SaveToStream")
        ' Writes nothing and reports SOD_ENDOFSTREAM (0) to the host.
        Return SOD_ENDOFSTREAM
    End Function

    Public Function LoadFromStream(ByVal doc As Object, ByVal stream As Object) As Integer
        ' doc is Object, so doc.type is resolved late-bound at run time.
        Debug.Write("LoadFromStream " & doc.type)
        Return SOD_ENDOFSTREAM
    End Function

    ''' <summary>
    ''' Writes data into the debug output and accepts it by returning True.
    ''' </summary>
    Public Function ReceivedData(ByVal data As Object, ByVal Options As Long) As Boolean
        Debug.Write("LoadFromStream" & data)
        Return True

    End Function

    Public Sub GetManagerSettings()
        ' Admin is refreshed only when this method runs, which SetCallback does on each call.
        Admin = g_ManagerApplication.SecurityManager.HasRight("ADMIN")
    End Sub


End Class
