Imports System.Windows.Forms
Imports System.EventArgs
Imports System.IO

''' <summary>
''' These GUIDs must equal ClassId, InterfaceId and EventsId below and the CLSID registered in Main.
''' </summary>
<ComClass("99b0fbfc-17cc-4abf-bf2e-20358e174df9", "85748280-5e17-4dea-9c7b-6f791243d592", "1a79a3ab-d784-4be2-8608-fbb50d306ff6")> _
Public Class SoManager
#Region "COM GUIDs"
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "99b0fbfc-17cc-4abf-bf2e-20358e174df9"
    Public Const InterfaceId As String = "85748280-5e17-4dea-9c7b-6f791243d592"
    Public Const EventsId As String = "1a79a3ab-d784-4be2-8608-fbb50d306ff6"
#End Region
    Public Event Open()
    ''' <summary>
    ''' These are the event ids compared with eventId in HandleEvent. Only APPQUITTING is acted on.
    ''' </summary>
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

    ' Can events
    Private Const CANFOLDERCHANGE As Integer = 1000
    Private Const CANUSEREXIT As Integer = 1001
    Private Const CANAPPQUIT As Integer = 1002

    ' Comm events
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

    ' SoDataAdapter constants
    Private Const SOD_CORRUPTED As Integer = -3
    Private Const SOD_ENDOFSTREAM As Integer = 0
    Private Const SOD_BLOCKBEGIN As Integer = 1
    Private Const SOD_BLOCKEND As Integer = 2

    ' Fields
    Private Const FID_MYVALUE1 As Integer = 1001
    Private Const FID_MYVALUE2 As Integer = 1002

    Public Admin As Boolean
    ''' <summary>
    ''' Publishes this instance to mdlMain.Manager, and Quit clears it again.
    ''' </summary>
    Public Sub New()
        mdlMain.Manager = Me
        Debug.Write("New" & vbCrLf)
    End Sub

    Public Function ActivateDoc(ByVal doc As Object) As Boolean
        Debug.Write("ActivateDoc")
        Return False
    End Function

    ' Delete document
    ' This method is called by the Document Manager when a
    ' request to delete the document is made. The method should first
    ' ask the user if they are sure they wish to delete the document.
    ' Return False to stop the deletion of the document
    Public Function DeleteDoc(ByVal doc As Object) As Boolean
        Debug.Write("DeleteDoc")
        ' Always False, so the host never deletes a document through this class.
        Return False
    End Function

    ' Perform an action
    ' This method is called by the Document Manager when a
    ' request to perform an action on the document is made
    ' The supported actions are Open, Print and New
    ' Return False to stop the action from being performed
    Public Function DoAction(ByVal doc As Object, ByVal action As String, ByVal params As String) As Boolean
        Dim ts As New ThreadStuff
        Dim ImgThread As New Threading.Thread(AddressOf ts.doWork)
        Debug.Write("Action " & action & vbCrLf)
        ' Action names are compared case-sensitively. Unknown actions return True.
        Select Case action
            Case "Open"
                Try
                    ts.Doc = doc
                    ts.action = action
                    ts.params = params
                    ImgThread.Start()
                    ' If Open throws, the message is shown and the method falls through to return
                    ' True.
                    Return False
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Open")
                End Try
            Case "Print"

                ' doc is late-bound, and this Print branch has no Try, so a missing type or doc_id
                ' member throws to the host.
                Dim type As String = doc.type
                Dim Doc_id As String = doc.doc_id
                Select Case type
                    ' Printing is stopped only for REFER01 documents. Every other type returns
                    ' True.
                    Case "REFER01"
                        Return False
                End Select
        End Select
        Return True
    End Function

    ' Handle an event
    ' This method is called by the Document Manager when an event occurs
    ' Only the NEV_QUITTING and NEV_STREAMDATAAVAILABLE events have a
    ' parameter. For all others the param value is zero
    ' Pay particular attention to the NEV_QUITTING event because you
    ' MUST perform a complete tidy up at this time. Garbage collection
    ' cannot clean up any class instances still in existance when this event
    ' is processed.
    ' The NEV_STREAMDATAAVAILABLE event occurs when another application
    ' calls the OpenWithC or OpenWithV method passing this 
    ' applications DataAdapter as a parameter. Use this as the trigger to
    ' add this DataAdapter to the DocumentStream object.
    Public Function HandleEvent(ByVal eventId As Long, ByVal param As Long) As Integer
        ' eventId is a Long, and it widens the Integer constants for the comparison.
        Debug.Write("HandleEvent " + Str(eventId) + " Param " & param)
        Select Case eventId
            ' Do a full tidy up here
            ' once the event has been processed this class will
            ' be removed from memory and the garbage collector cannot
            ' tidy up any objects and references still in existence
            Case APPQUITTING
                ' The tidy-up must finish before returning, because the host releases this object
                ' once APPQUITTING is handled.
                Quit()
                Return 0

            ' No handling is done for this event, and it falls through to return 0.
            Case CURRENTFOLDERCHANGE

            ' No handling is done for this event, and it falls through to return 0.
            Case CANFOLDERCHANGE

        End Select
        Return 0

    End Function

    ' Does stream contain any actual data?
    ' This method will be called by the Document Manager to
    ' see if there is any hand-drawn data in the document. If there is
    ' return True otherwise return false
    Public Function HasStreamData(ByVal doc As Object) As Boolean
        Debug.Write("HasStreamData")
        ' Always True, whatever doc is.
        Return True
    End Function

    ' Is the document open?
    Public Function IsDocOpen(ByVal doc As Object) As Boolean
        ' Always True, whatever doc is.
        Return True
    End Function

    ' Create new document
    ' This method is called by the Document Manager when a
    ' request to create a new document is made
    ' The docType parameter indicates the type of image that needs
    ' to be created. The docType is defined by the doc_type field
    ' in the TIMAGEENCODINGS table. For example a Refer01 should
    ' produce a bitmap that is fixed size, colour and a certain DPI
    ' The Folder parameter is the location where the document should
    ' be stored.
    ' The Params string may contain information such as a Form name or ID 
    ' Return False to stop the creation of the document
    Public Function NewDoc(ByVal doctype As String, ByVal Folder As Object, ByVal params As String) As Boolean
        Try
            ' doctype, Folder and params are not used. False is always returned, so the host never
            ' completes creation.
            mdlMain.StartDocument()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "NewDoc")
        End Try
        Return False
    End Function

    ' We have been told to quit so tidy up here
    Public Sub Quit()
        ' As there may still be outstanding references just
        ' telling the application to shut down wont work
        ' Call the manager quitting function and this will
        ' also do a quit on the application object
        ' This will force the application to shut down and tidy
        ' up EVEN IF THE OBJECT IS REFERENCED IN ANOTHER APPLICATION !!!
        If Not g_ManagerEvents Is Nothing Then
            ' This is called late-bound, and only when SetCallback stored an events object.
            g_ManagerEvents.Quitting()
        End If

        ' We MUST set the global event holder to null now
        ' otherwise our application shutdown will not be recognised.
        g_ManagerEvents = Nothing
        ' These are cleared so the host objects they held are no longer reachable from here.
        g_ManagerApplication = Nothing
        Debug.Write("Quit")
        mdlMain.Manager = Nothing

        System.GC.Collect()
        Finalize()
    End Sub

    ' Set the callback routines
    Public Function SetCallback(ByVal ManagerEvents As Object, ByVal managerApp As Object) As Boolean
        Debug.Write("GetManagerSettimgs" & vbCrLf)
        ' Both globals must be stored before GetManagerSettings, which reads g_ManagerApplication.
        g_ManagerApplication = managerApp
        g_ManagerEvents = ManagerEvents
        GetManagerSettings()
        Return True
    End Function
    Public Function SaveToStream(ByVal doc As Object, ByVal stream As Object) As Integer
        Debug.Write("SaveToStream")
        Return 0
    End Function
    Public Function LoadFromStream(ByVal doc As Object, ByVal stream As Object) As Integer
        ' doc.type is late-bound and throws if doc has no type member.
        Debug.Write("LoadFromStream " & doc.type)
        Return 0
    End Function
    Public Function ReceivedData(ByVal data As Object, ByVal Options As Long) As Boolean
        Debug.Write("LoadFromStream" & data)
        Return True
    End Function
    ' Get any manager settings
    Public Sub GetManagerSettings()
        ' This is late-bound, so a host object without SecurityManager or HasRight throws out of
        ' SetCallback.
        Admin = g_ManagerApplication.SecurityManager.HasRight("ADMIN")
    End Sub
End Class
