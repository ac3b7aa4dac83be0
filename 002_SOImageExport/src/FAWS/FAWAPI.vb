' Wraps a remote SOAP web service behind typed VB methods, using SoapHttpClientProtocol to build,
' send and parse the XML messages over HTTP to the address read from application settings. Each
' remote operation appears three ways: a blocking function that passes its arguments to Invoke and
' casts the first returned object, an Async pair whose shorter overload supplies Nothing as the
' caller state, and a private handler that the base class calls when an async request ends. That
' handler wraps the base InvokeCompletedEventArgs in an operation-specific args object and raises
' the matching Completed event. The per-operation SendOrPostCallback fields are created on the
' first async call and reused after that. Apart from the two login calls, every operation shown
' takes a Token string as its first argument.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FAWS
    
    Partial Public Class FAWAPI
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each SendOrPostCallback field holds the delegate handed to InvokeAsync for one
        ''' operation. It stays Nothing until the first async call for that operation assigns it,
        ''' and is then reused so repeated calls do not build new delegates. The base class posts
        ''' the callback through the synchronization context that was current when the async call
        ''' started, so in a forms application the handler runs on the UI thread.
        ''' </summary>
        Private AccountLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AppendChunkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertDocToPDFStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertImageToPDFOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CopyItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateFolderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CutItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DownloadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileShareAppendCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileShareDownloadFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileShareGetHeaderInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileShareGetItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FileShareItemThumbnailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GroupShareGetFoldersFullControlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IndexedItemPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemAdvancedPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemCommentAddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemCommentRemoveOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemCommentUpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemCommentsListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemDescriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemImageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemThumbnailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListUserVolumesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PasteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RenameItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RequestDocIndexingOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ViewFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' For each event, VB creates a hidden field named after it with an Event suffix, such as
        ''' AccountLoginCompletedEvent. The completion handlers test that field and build no args
        ''' object when nobody has attached a handler. A completion that arrives while no handler is
        ''' attached is dropped without notice.
        ''' </summary>
        Public Event AccountLoginCompleted As AccountLoginCompletedEventHandler
        
        Public Event AppendChunkCompleted As AppendChunkCompletedEventHandler
        
        Public Event CopyItemsCompleted As CopyItemsCompletedEventHandler
        
        Public Event CreateFolderCompleted As CreateFolderCompletedEventHandler
        
        Public Event CutItemsCompleted As CutItemsCompletedEventHandler
        
        Public Event DeleteItemsCompleted As DeleteItemsCompletedEventHandler
        
        Public Event DownloadFileCompleted As DownloadFileCompletedEventHandler
        
        Public Event IndexedItemPropertiesCompleted As IndexedItemPropertiesCompletedEventHandler
        
        Public Event ItemAdvancedPropertiesCompleted As ItemAdvancedPropertiesCompletedEventHandler
        
        Public Event ItemImageCompleted As ItemImageCompletedEventHandler
        
        Public Event ItemPropertiesCompleted As ItemPropertiesCompletedEventHandler
        
        Public Event ItemThumbnailCompleted As ItemThumbnailCompletedEventHandler
        
        Public Event ListItemsCompleted As ListItemsCompletedEventHandler
        
        Public Event ListUserVolumesCompleted As ListUserVolumesCompletedEventHandler
        
        Public Event LoginCompleted As LoginCompletedEventHandler
        
        Public Event LogoutCompleted As LogoutCompletedEventHandler
        
        Public Event PasteCompleted As PasteCompletedEventHandler
        
        Public Event RenameItemCompleted As RenameItemCompletedEventHandler
        
        Public Event RequestDocIndexingCompleted As RequestDocIndexingCompletedEventHandler
        
        Public Event UploadFileCompleted As UploadFileCompletedEventHandler
        
        Public Event ViewFileCompleted As ViewFileCompletedEventHandler
        
        ''' <summary>
        ''' The base constructor runs before the endpoint is set. Callers may overwrite Url
        ''' afterwards to point later calls at another address, because each request reads the Url
        ''' when it is made.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from the application's settings class, so the address can be
            ' changed through settings rather than in code.
            Me.Url = Global.SOImageExport.My.MySettings.Default.SOImageExport_FAWS_FAWAPI
        End Sub
        
        Public Event FilePropertiesCompleted As FilePropertiesCompletedEventHandler
        
        Public Event ConvertImageCompleted As ConvertImageCompletedEventHandler
        
        Public Event ConvertImageStatusCompleted As ConvertImageStatusCompletedEventHandler
        
        Public Event FaxSendCompleted As FaxSendCompletedEventHandler
        
        Public Event FaxGetDefaultsCompleted As FaxGetDefaultsCompletedEventHandler
        
        Public Event GetUserParamCompleted As GetUserParamCompletedEventHandler
        
        Public Event AccountCreateFreeCompleted As AccountCreateFreeCompletedEventHandler
        
        Public Event AppendCommentCompleted As AppendCommentCompletedEventHandler
        
        Public Event ItemDescriptionAddCompleted As ItemDescriptionAddCompletedEventHandler
        
        Public Event ConvertDocToPDFCompleted As ConvertDocToPDFCompletedEventHandler
        
        Public Event ConvertDocToPDFStatusCompleted As ConvertDocToPDFStatusCompletedEventHandler
        
        Public Event ConvertImageToPDFCompleted As ConvertImageToPDFCompletedEventHandler
        
        Public Event ItemDescriptionCompleted As ItemDescriptionCompletedEventHandler
        
        Public Event ItemCommentAddCompleted As ItemCommentAddCompletedEventHandler
        
        Public Event ItemCommentUpdateCompleted As ItemCommentUpdateCompletedEventHandler
        
        Public Event ItemCommentRemoveCompleted As ItemCommentRemoveCompletedEventHandler
        
        Public Event ItemCommentsListCompleted As ItemCommentsListCompletedEventHandler
        
        Public Event GroupShareGetFoldersFullControlCompleted As GroupShareGetFoldersFullControlCompletedEventHandler
        
        Public Event FileShareGetHeaderInfoCompleted As FileShareGetHeaderInfoCompletedEventHandler
        
        Public Event FileShareGetItemsCompleted As FileShareGetItemsCompletedEventHandler
        
        Public Event FileShareDownloadFilesCompleted As FileShareDownloadFilesCompletedEventHandler
        
        Public Event FileShareAppendCommentCompleted As FileShareAppendCommentCompletedEventHandler
        
        Public Event FileShareItemThumbnailCompleted As FileShareItemThumbnailCompletedEventHandler
        
        Public Event FileShareItemImageCompleted As FileShareItemImageCompletedEventHandler
        
        Public Event FileShareIndexedItemPropertiesCompleted As FileShareIndexedItemPropertiesCompletedEventHandler
        
        Public Event FileShareRequestDocIndexingCompleted As FileShareRequestDocIndexingCompletedEventHandler
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the request and response namespaces. With
        ''' Literal use and Wrapped style, the parameters are written as child elements of one
        ''' wrapper element named after the operation, using the VB parameter names and order.
        ''' Renaming or reordering parameters therefore changes the message the server receives.
        ''' IsNullable on AllowedIPList and ClientEncryptParam sends a Nothing value as an element
        ''' marked xsi:nil instead of leaving it out. The return attribute names the expected
        ''' response element LoginResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/AccountLogin", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccountLogin(ByVal APIKey As String, ByVal OrgID As Long, ByVal UserName As String, ByVal Password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal AllowedIPList As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ClientEncryptParam As String) As <System.Xml.Serialization.XmlElementAttribute("LoginResult")> LoginResult
            ' Invoke looks up serialization metadata by method name, so this string must equal the
            ' function's own name, and the array must list the arguments in parameter order. The
            ' call blocks the calling thread until the response arrives. A SOAP fault from the
            ' server is thrown as a SoapException rather than returned.
            Dim results() As Object = Me.Invoke("AccountLogin", New Object() {APIKey, OrgID, UserName, Password, AllowedIPList, ClientEncryptParam})
            ' results(0) holds the deserialized return value. No parameters are ByRef, so the
            ' array carries only this one value.
            Return CType(results(0),LoginResult)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the state. The base class keys pending async calls by their state
        ''' value, so it refuses a second call through this overload while an earlier call with the
        ''' same Nothing state is still pending.
        ''' </summary>
        Public Overloads Sub AccountLoginAsync(ByVal APIKey As String, ByVal OrgID As Long, ByVal UserName As String, ByVal Password As String, ByVal AllowedIPList As String, ByVal ClientEncryptParam As String)
            Me.AccountLoginAsync(APIKey, OrgID, UserName, Password, AllowedIPList, ClientEncryptParam, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState object comes back in the completed event's UserState, which lets a caller
        ''' tell overlapping requests apart. Each request pending at the same time needs its own
        ''' distinct state value.
        ''' </summary>
        Public Overloads Sub AccountLoginAsync(ByVal APIKey As String, ByVal OrgID As Long, ByVal UserName As String, ByVal Password As String, ByVal AllowedIPList As String, ByVal ClientEncryptParam As String, ByVal userState As Object)
            ' Only the first async call for this operation creates the delegate; later calls reuse
            ' the stored one.
            If (Me.AccountLoginOperationCompleted Is Nothing) Then
                Me.AccountLoginOperationCompleted = AddressOf Me.OnAccountLoginOperationCompleted
            End If
            ' InvokeAsync returns at once and takes the same argument order as the blocking call.
            ' Network and server failures arrive later through the callback, in the Error value,
            ' rather than being thrown here.
            Me.InvokeAsync("AccountLogin", New Object() {APIKey, OrgID, UserName, Password, AllowedIPList, ClientEncryptParam}, Me.AccountLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this with an InvokeCompletedEventArgs passed as Object. Its Results
        ''' array, Error, Cancelled flag and UserState are handed to the operation-specific args, so
        ''' subscribers receive a failure or cancellation along with the result.
        ''' </summary>
        Private Sub OnAccountLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccountLoginCompletedEvent) Is Nothing) Then
                ' The cast relies on the base class passing InvokeCompletedEventArgs to callbacks
                ' registered through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with Me as sender, so one handler shared by several client
                ' instances can tell which instance finished.
                RaiseEvent AccountLoginCompleted(Me, New AccountLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Login has the same shape as AccountLogin without the APIKey argument. It has no
        ''' return-name attribute, so Wrapped style names the response element from the method name
        ''' plus Result. That gives LoginResult, the same element name AccountLogin sets explicitly,
        ''' and both methods read it into the LoginResult type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/Login", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal OrgID As Long, ByVal UserName As String, ByVal Password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal AllowedIPList As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ClientEncryptParam As String) As LoginResult
            ' OrgID is a Long and goes out as a 64-bit integer element. As in AccountLogin, the
            ' two nullable strings may be passed as Nothing and still appear in the message.
            Dim results() As Object = Me.Invoke("Login", New Object() {OrgID, UserName, Password, AllowedIPList, ClientEncryptParam})
            Return CType(results(0),LoginResult)
        End Function
        
        ''' <summary>
        ''' Convenience overload with a Nothing state, so the same one-pending-call limit applies as
        ''' for AccountLoginAsync.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal OrgID As Long, ByVal UserName As String, ByVal Password As String, ByVal AllowedIPList As String, ByVal ClientEncryptParam As String)
            Me.LoginAsync(OrgID, UserName, Password, AllowedIPList, ClientEncryptParam, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the AccountLoginAsync pattern: the delegate is created once, then the request
        ''' starts and this method returns.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal OrgID As Long, ByVal UserName As String, ByVal Password As String, ByVal AllowedIPList As String, ByVal ClientEncryptParam As String, ByVal userState As Object)
            If (Me.LoginOperationCompleted Is Nothing) Then
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            Me.InvokeAsync("Login", New Object() {OrgID, UserName, Password, AllowedIPList, ClientEncryptParam}, Me.LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The LoginCompletedEvent test skips building the args when no handler is attached to
        ''' LoginCompleted.
        ''' </summary>
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Logout takes a single argument. Token carries no IsNullable setting, so a Nothing Token
        ''' is left out of the request instead of being sent as nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/Logout", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logout(ByVal Token As String) As LogoutResult
            ' The operation name is plain text, so a mismatch with the method name fails only at
            ' run time, when Invoke looks it up.
            Dim results() As Object = Me.Invoke("Logout", New Object() {Token})
            Return CType(results(0),LogoutResult)
        End Function
        
        Public Overloads Sub LogoutAsync(ByVal Token As String)
            Me.LogoutAsync(Token, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion goes to OnLogoutOperationCompleted, which raises LogoutCompleted with
        ''' this call's userState.
        ''' </summary>
        Public Overloads Sub LogoutAsync(ByVal Token As String, ByVal userState As Object)
            If (Me.LogoutOperationCompleted Is Nothing) Then
                Me.LogoutOperationCompleted = AddressOf Me.OnLogoutOperationCompleted
            End If
            Me.InvokeAsync("Logout", New Object() {Token}, Me.LogoutOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same guard and wrapping as the other handlers; only the args type and the event differ.
        ''' </summary>
        Private Sub OnLogoutOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LogoutCompleted(Me, New LogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ListUserVolumes follows the same three-method pattern as Logout: Token is the only
        ''' argument, and only the operation name, result type and event differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ListUserVolumes", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListUserVolumes(ByVal Token As String) As ListUserVolumesResult
            ' The single Token is wrapped in a one-element array because Invoke always takes its
            ' arguments as an Object array.
            Dim results() As Object = Me.Invoke("ListUserVolumes", New Object() {Token})
            Return CType(results(0),ListUserVolumesResult)
        End Function
        
        Public Overloads Sub ListUserVolumesAsync(ByVal Token As String)
            Me.ListUserVolumesAsync(Token, Nothing)
        End Sub
        
        Public Overloads Sub ListUserVolumesAsync(ByVal Token As String, ByVal userState As Object)
            If (Me.ListUserVolumesOperationCompleted Is Nothing) Then
                Me.ListUserVolumesOperationCompleted = AddressOf Me.OnListUserVolumesOperationCompleted
            End If
            Me.InvokeAsync("ListUserVolumes", New Object() {Token}, Me.ListUserVolumesOperationCompleted, userState)
        End Sub
        
        Private Sub OnListUserVolumesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListUserVolumesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListUserVolumesCompleted(Me, New ListUserVolumesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' PageSize and PageNum go out as integer elements and are not checked on this side, so
        ''' zero, negative or out-of-range values reach the server unchanged. For example,
        ''' ListItems(token, path, 50, 2) sends 50 and 2 as the third and fourth child elements,
        ''' after Token and Path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ListItems", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListItems(ByVal Token As String, ByVal Path As String, ByVal PageSize As Integer, ByVal PageNum As Integer) As ListItemsResult
            Dim results() As Object = Me.Invoke("ListItems", New Object() {Token, Path, PageSize, PageNum})
            Return CType(results(0),ListItemsResult)
        End Function
        
        Public Overloads Sub ListItemsAsync(ByVal Token As String, ByVal Path As String, ByVal PageSize As Integer, ByVal PageNum As Integer)
            Me.ListItemsAsync(Token, Path, PageSize, PageNum, Nothing)
        End Sub
        
        ''' <summary>
        ''' Paging through a folder asynchronously means one call per page. Give each call its own
        ''' userState, such as its page number, so the events can be matched to pages and the base
        ''' class accepts the overlapping calls.
        ''' </summary>
        Public Overloads Sub ListItemsAsync(ByVal Token As String, ByVal Path As String, ByVal PageSize As Integer, ByVal PageNum As Integer, ByVal userState As Object)
            If (Me.ListItemsOperationCompleted Is Nothing) Then
                Me.ListItemsOperationCompleted = AddressOf Me.OnListItemsOperationCompleted
            End If
            Me.InvokeAsync("ListItems", New Object() {Token, Path, PageSize, PageNum}, Me.ListItemsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' ListItemsCompleted fires once per finished call. Several pages requested together may
        ''' complete in any order, so UserState, not arrival order, identifies each page.
        ''' </summary>
        Private Sub OnListItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListItemsCompleted(Me, New ListItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Path, Type and NewName are sent as strings in that order. Type is an ordinary String
        ''' parameter, and its value is not checked here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/RenameItem", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RenameItem(ByVal Token As String, ByVal Path As String, ByVal Type As String, ByVal NewName As String) As RenameItemResult
            ' The four arguments follow the declared order; swapping Path and NewName here would
            ' still compile and send a wrong request.
            Dim results() As Object = Me.Invoke("RenameItem", New Object() {Token, Path, Type, NewName})
            Return CType(results(0),RenameItemResult)
        End Function
        
        Public Overloads Sub RenameItemAsync(ByVal Token As String, ByVal Path As String, ByVal Type As String, ByVal NewName As String)
            Me.RenameItemAsync(Token, Path, Type, NewName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same async pattern; the userState comes back in RenameItemCompleted for matching.
        ''' </summary>
        Public Overloads Sub RenameItemAsync(ByVal Token As String, ByVal Path As String, ByVal Type As String, ByVal NewName As String, ByVal userState As Object)
            If (Me.RenameItemOperationCompleted Is Nothing) Then
                Me.RenameItemOperationCompleted = AddressOf Me.OnRenameItemOperationCompleted
            End If
            Me.InvokeAsync("RenameItem", New Object() {Token, Path, Type, NewName}, Me.RenameItemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the base completion data in RenameItemCompletedEventArgs before raising the event.
        ''' </summary>
        Private Sub OnRenameItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.RenameItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RenameItemCompleted(Me, New RenameItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The whole response, including any file content it carries, is read and deserialized
        ''' before the function returns, so memory use grows with the size of the result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/DownloadFile", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadFile(ByVal Token As String, ByVal Path As String) As DownloadFileResult
            ' Token and Path are the only arguments; a Nothing Path is omitted from the request
            ' because it has no IsNullable setting.
            Dim results() As Object = Me.Invoke("DownloadFile", New Object() {Token, Path})
            Return CType(results(0),DownloadFileResult)
        End Function
        
        Public Overloads Sub DownloadFileAsync(ByVal Token As String, ByVal Path As String)
            Me.DownloadFileAsync(Token, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form keeps the calling thread free while the response is read. The result
        ''' arrives in DownloadFileCompleted on the context that started the call.
        ''' </summary>
        Public Overloads Sub DownloadFileAsync(ByVal Token As String, ByVal Path As String, ByVal userState As Object)
            If (Me.DownloadFileOperationCompleted Is Nothing) Then
                Me.DownloadFileOperationCompleted = AddressOf Me.OnDownloadFileOperationCompleted
            End If
            Me.InvokeAsync("DownloadFile", New Object() {Token, Path}, Me.DownloadFileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' As with the other handlers, nothing is built or raised when no handler is attached to
        ''' DownloadFileCompleted.
        ''' </summary>
        Private Sub OnDownloadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.DownloadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array from the base args goes into DownloadFileCompletedEventArgs
                ' unchanged, along with Error, Cancelled and UserState.
                RaiseEvent DownloadFileCompleted(Me, New DownloadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
