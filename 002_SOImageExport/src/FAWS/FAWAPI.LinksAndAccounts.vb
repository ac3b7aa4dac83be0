' Declares the link, add-in, defaults, chunk-upload and account operations of a SOAP client proxy
' class, most in both a blocking form and an event-based asynchronous form. A blocking call packs
' its arguments into an object array in declaration order, passes it with the operation name to
' the inherited Invoke, and casts the first returned element to the result type. An asynchronous
' call creates a per-operation callback delegate on first use and hands it to InvokeAsync with an
' optional caller state object. When the request ends, that callback wraps the completion data in
' an operation-specific argument and raises the matching public event. Each name string passed to
' Invoke or InvokeAsync must equal the name of the attributed blocking method, because the base
' class reads the SOAP action, namespaces and parameter layout from that method.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FAWS
    
    Partial Public Class FAWAPI
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback given to InvokeAsync for SendItemsELink; it stays Nothing until the first
        ''' asynchronous call assigns it, and later calls on the same instance reuse that delegate.
        ''' </summary>
        Private SendItemsELinkOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for ClientGetAddInVersion, assigned on first use by the asynchronous
        ''' overload that takes a state object.
        ''' </summary>
        Private ClientGetAddInVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for ClientGetUploadPath; each instance holds at most one, shared by
        ''' all its pending calls of that operation.
        ''' </summary>
        Private ClientGetUploadPathOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetELinkDefaults, created lazily the same way as the other
        ''' delegate fields here.
        ''' </summary>
        Private GetELinkDefaultsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for SendDropboxLink; only the asynchronous overload with userState
        ''' writes this field.
        ''' </summary>
        Private SendDropboxLinkOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetDropBoxDefaults, assigned once and then reused.
        ''' </summary>
        Private GetDropBoxDefaultsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for GetClientAppInfo, assigned once and then reused.
        ''' </summary>
        Private GetClientAppInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for AppendChunkGZip; a caller sending many chunks asynchronously
        ''' shares this one delegate across all of them.
        ''' </summary>
        Private AppendChunkGZipOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for UserAdd, created on the first asynchronous UserAdd call.
        ''' </summary>
        Private UserAddOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Event SendItemsELinkCompleted As SendItemsELinkCompletedEventHandler
        
        '''<remarks/>
        Public Event ClientGetAddInVersionCompleted As ClientGetAddInVersionCompletedEventHandler
        
        '''<remarks/>
        Public Event ClientGetUploadPathCompleted As ClientGetUploadPathCompletedEventHandler
        
        '''<remarks/>
        Public Event GetELinkDefaultsCompleted As GetELinkDefaultsCompletedEventHandler
        
        '''<remarks/>
        Public Event SendDropboxLinkCompleted As SendDropboxLinkCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDropBoxDefaultsCompleted As GetDropBoxDefaultsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetClientAppInfoCompleted As GetClientAppInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event AppendChunkGZipCompleted As AppendChunkGZipCompletedEventHandler
        
        '''<remarks/>
        Public Event UserAddCompleted As UserAddCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/SendItemsELink", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendItemsELink(ByVal Token As String, <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)> ByVal ELinkItems() As ItemDetails, ByVal RecipientsEmailAddresses As String, ByVal FolderView As String, ByVal ShareDays As Integer, ByVal RecordFileHistoryLog As String, ByVal NotifyDownloadByEmail As String, ByVal SendReadReceipt As String, ByVal LinkInFileAttachment As String, ByVal ReadOnlyPermission As String, ByVal DownloadLimit As Integer, ByVal DisplayWatermark As String, ByVal WatermarkAtCenter As String, ByVal WatermarkAtBottom As String, ByVal UserEmailAsSender As String, ByVal EmailSubject As String, ByVal EmailBody As String, ByVal ElinkPassWord As String) As <System.Xml.Serialization.XmlElementAttribute("SendElinkResult")> SendElinkResult
            ' The array must list the 18 arguments in the same order as the parameters above,
            ' because the base class matches them by position to the parameter list of the method
            ' named SendItemsELink. Swapping two String values would still compile but would send
            ' each value under the other's element name. ShareDays and DownloadLimit are boxed as
            ' Integer objects.
            Dim results() As Object = Me.Invoke("SendItemsELink", New Object() {Token, ELinkItems, RecipientsEmailAddresses, FolderView, ShareDays, RecordFileHistoryLog, NotifyDownloadByEmail, SendReadReceipt, LinkInFileAttachment, ReadOnlyPermission, DownloadLimit, DisplayWatermark, WatermarkAtCenter, WatermarkAtBottom, UserEmailAsSender, EmailSubject, EmailBody, ElinkPassWord})
            ' Invoke returns the deserialized response as an object array whose first element is
            ' the return value read from the SendElinkResult element. A SOAP fault is raised as an
            ' exception from Invoke, so this cast runs only when a normal response arrives.
            Return CType(results(0),SendElinkResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendItemsELinkAsync(ByVal Token As String, ByVal ELinkItems() As ItemDetails, ByVal RecipientsEmailAddresses As String, ByVal FolderView As String, ByVal ShareDays As Integer, ByVal RecordFileHistoryLog As String, ByVal NotifyDownloadByEmail As String, ByVal SendReadReceipt As String, ByVal LinkInFileAttachment As String, ByVal ReadOnlyPermission As String, ByVal DownloadLimit As Integer, ByVal DisplayWatermark As String, ByVal WatermarkAtCenter As String, ByVal WatermarkAtBottom As String, ByVal UserEmailAsSender As String, ByVal EmailSubject As String, ByVal EmailBody As String, ByVal ElinkPassWord As String)
            ' Forwards every argument unchanged and passes Nothing as the caller state, so
            ' handlers of SendItemsELinkCompleted see a null UserState for calls made through this
            ' overload.
            Me.SendItemsELinkAsync(Token, ELinkItems, RecipientsEmailAddresses, FolderView, ShareDays, RecordFileHistoryLog, NotifyDownloadByEmail, SendReadReceipt, LinkInFileAttachment, ReadOnlyPermission, DownloadLimit, DisplayWatermark, WatermarkAtCenter, WatermarkAtBottom, UserEmailAsSender, EmailSubject, EmailBody, ElinkPassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendItemsELinkAsync(ByVal Token As String, ByVal ELinkItems() As ItemDetails, ByVal RecipientsEmailAddresses As String, ByVal FolderView As String, ByVal ShareDays As Integer, ByVal RecordFileHistoryLog As String, ByVal NotifyDownloadByEmail As String, ByVal SendReadReceipt As String, ByVal LinkInFileAttachment As String, ByVal ReadOnlyPermission As String, ByVal DownloadLimit As Integer, ByVal DisplayWatermark As String, ByVal WatermarkAtCenter As String, ByVal WatermarkAtBottom As String, ByVal UserEmailAsSender As String, ByVal EmailSubject As String, ByVal EmailBody As String, ByVal ElinkPassWord As String, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call rather than in a constructor;
            ' the check keeps later calls from allocating a new one.
            If (Me.SendItemsELinkOperationCompleted Is Nothing) Then
                ' The delegate points at the private handler below, which turns the raw completion
                ' data into the public event.
                Me.SendItemsELinkOperationCompleted = AddressOf Me.OnSendItemsELinkOperationCompleted
            End If
            ' Unlike Invoke, this returns at once. The request runs in the background, and the
            ' stored callback receives an InvokeCompletedEventArgs when the call finishes, fails
            ' or is cancelled. The userState object is handed back unchanged in that argument, so
            ' a caller can match each result to the request that produced it.
            Me.InvokeAsync("SendItemsELink", New Object() {Token, ELinkItems, RecipientsEmailAddresses, FolderView, ShareDays, RecordFileHistoryLog, NotifyDownloadByEmail, SendReadReceipt, LinkInFileAttachment, ReadOnlyPermission, DownloadLimit, DisplayWatermark, WatermarkAtCenter, WatermarkAtBottom, UserEmailAsSender, EmailSubject, EmailBody, ElinkPassWord}, Me.SendItemsELinkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handler that InvokeAsync calls when a SendItemsELink request ends; its parameter is
        ''' typed Object to fit SendOrPostCallback.
        ''' </summary>
        Private Sub OnSendItemsELinkOperationCompleted(ByVal arg As Object)
            ' SendItemsELinkCompletedEvent is the hidden backing field that Visual Basic generates
            ' for the event. It is Nothing while no handler is attached, and in that case the
            ' result is discarded without building any event arguments.
            If (Not (Me.SendItemsELinkCompletedEvent) Is Nothing) Then
                ' Casts the Object parameter back to the InvokeCompletedEventArgs that InvokeAsync
                ' supplies to its callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on as received. A handler
                ' should check Error and Cancelled before using the result, because a failed call
                ' carries its exception in Error instead of a response.
                RaiseEvent SendItemsELinkCompleted(Me, New SendItemsELinkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ClientGetAddInVersion", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClientGetAddInVersion(ByVal Token As String, ByVal AddinType As String) As ClientGetAddInVersionResult
            ' Two values are sent inside a ClientGetAddInVersion wrapper element, in parameter
            ' order: for example Token "t" and AddinType "a" become the array {"t", "a"}.
            Dim results() As Object = Me.Invoke("ClientGetAddInVersion", New Object() {Token, AddinType})
            ' The first element of the response array holds the deserialized
            ' ClientGetAddInVersionResult; CType yields Nothing if the response carried no result
            ' element.
            Return CType(results(0),ClientGetAddInVersionResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ClientGetAddInVersionAsync(ByVal Token As String, ByVal AddinType As String)
            ' Short overload that supplies Nothing as the caller state.
            Me.ClientGetAddInVersionAsync(Token, AddinType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ClientGetAddInVersionAsync(ByVal Token As String, ByVal AddinType As String, ByVal userState As Object)
            ' Assigns the completion delegate only once per proxy instance.
            If (Me.ClientGetAddInVersionOperationCompleted Is Nothing) Then
                Me.ClientGetAddInVersionOperationCompleted = AddressOf Me.OnClientGetAddInVersionOperationCompleted
            End If
            ' Starts the request without blocking; completion is reported through
            ' OnClientGetAddInVersionOperationCompleted, with userState passed back unchanged.
            Me.InvokeAsync("ClientGetAddInVersion", New Object() {Token, AddinType}, Me.ClientGetAddInVersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's completion data into the ClientGetAddInVersionCompleted event.
        ''' </summary>
        Private Sub OnClientGetAddInVersionOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler is attached to ClientGetAddInVersionCompleted.
            If (Not (Me.ClientGetAddInVersionCompletedEvent) Is Nothing) Then
                ' The Object argument is always the InvokeCompletedEventArgs produced by
                ' InvokeAsync, so the direct cast matches what that method passes.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Exposes the outcome together with the caller's state object; Error holds any
                ' failure from the request.
                RaiseEvent ClientGetAddInVersionCompleted(Me, New ClientGetAddInVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ClientGetUploadPath", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClientGetUploadPath(ByVal Token As String) As ClientGetUploadPathResult
            ' Only the Token is sent; the array has one element because the wrapped request for
            ' ClientGetUploadPath has a single parameter.
            Dim results() As Object = Me.Invoke("ClientGetUploadPath", New Object() {Token})
            ' Returns the first response element cast to ClientGetUploadPathResult.
            Return CType(results(0),ClientGetUploadPathResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ClientGetUploadPathAsync(ByVal Token As String)
            ' Short overload that passes Nothing as the caller state.
            Me.ClientGetUploadPathAsync(Token, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ClientGetUploadPathAsync(ByVal Token As String, ByVal userState As Object)
            ' The completion delegate is created on first use and then kept in the field for later
            ' calls.
            If (Me.ClientGetUploadPathOperationCompleted Is Nothing) Then
                ' Points the field at the handler that raises ClientGetUploadPathCompleted.
                Me.ClientGetUploadPathOperationCompleted = AddressOf Me.OnClientGetUploadPathOperationCompleted
            End If
            ' Returns at once; the single Token argument travels in the same one-element array
            ' layout that the blocking method uses.
            Me.InvokeAsync("ClientGetUploadPath", New Object() {Token}, Me.ClientGetUploadPathOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous ClientGetUploadPath request finishes, fails or is cancelled.
        ''' </summary>
        Private Sub OnClientGetUploadPathOperationCompleted(ByVal arg As Object)
            ' Tests the generated backing field of the event, so the conversion is skipped when
            ' nobody is listening.
            If (Not (Me.ClientGetUploadPathCompletedEvent) Is Nothing) Then
                ' Recovers the typed completion data from the Object argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the proxy as sender and the completion data copied as
                ' received.
                RaiseEvent ClientGetUploadPathCompleted(Me, New ClientGetUploadPathCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/GetELinkDefaults", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetELinkDefaults(ByVal Token As String) As GetELinkDefaultsResult
            ' Sends the Token in a one-element array to the GetELinkDefaults operation.
            Dim results() As Object = Me.Invoke("GetELinkDefaults", New Object() {Token})
            ' The first element of the response array is cast to GetELinkDefaultsResult; a SOAP
            ' fault would already have thrown inside Invoke.
            Return CType(results(0),GetELinkDefaultsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetELinkDefaultsAsync(ByVal Token As String)
            ' Convenience overload with Nothing as the caller state.
            Me.GetELinkDefaultsAsync(Token, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetELinkDefaultsAsync(ByVal Token As String, ByVal userState As Object)
            ' Creates the delegate only if no earlier asynchronous GetELinkDefaults call on this
            ' instance has created it.
            If (Me.GetELinkDefaultsOperationCompleted Is Nothing) Then
                ' Binds the handler that raises GetELinkDefaultsCompleted.
                Me.GetELinkDefaultsOperationCompleted = AddressOf Me.OnGetELinkDefaultsOperationCompleted
            End If
            ' Starts the background request with the shared callback and the caller's state.
            Me.InvokeAsync("GetELinkDefaults", New Object() {Token}, Me.GetELinkDefaultsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetELinkDefaults requests.
        ''' </summary>
        Private Sub OnGetELinkDefaultsOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to GetELinkDefaultsCompleted, the completed result is dropped
            ' here.
            If (Not (Me.GetELinkDefaultsCompletedEvent) Is Nothing) Then
                ' Casts the callback argument to the completion data type supplied by InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the result, any error, the cancel flag and the state object to the event's
                ' handlers.
                RaiseEvent GetELinkDefaultsCompleted(Me, New GetELinkDefaultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/SendDropboxLink", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendDropboxLink(ByVal Token As String, ByVal DropFolderPath As String, ByVal RecipientsEmailAddresses As String, ByVal ShareDays As Integer, ByVal RecordFileHistoryLog As String, ByVal NotifyDownloadByEmail As String, ByVal SendReadReceipt As String, ByVal LinkInFileAttachment As String, ByVal OverWriteFiles As String, ByVal SubFolderNamePrompt As String, ByVal UserEmailAsSender As String, ByVal EmailSubject As String, ByVal EmailBody As String, ByVal ElinkPassWord As String) As <System.Xml.Serialization.XmlElementAttribute("SendDropboxLink")> SendElinkResult
            ' The 14 arguments must keep this order to match the SendDropboxLink parameter list
            ' position by position. ShareDays is the only value-type argument, and the yes/no
            ' style options are sent as strings just as the caller passes them.
            Dim results() As Object = Me.Invoke("SendDropboxLink", New Object() {Token, DropFolderPath, RecipientsEmailAddresses, ShareDays, RecordFileHistoryLog, NotifyDownloadByEmail, SendReadReceipt, LinkInFileAttachment, OverWriteFiles, SubFolderNamePrompt, UserEmailAsSender, EmailSubject, EmailBody, ElinkPassWord})
            ' The return value is read from an element named SendDropboxLink, as set by the
            ' attribute on the return type. It is then deserialized into the same SendElinkResult
            ' type that SendItemsELink returns.
            Return CType(results(0),SendElinkResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendDropboxLinkAsync(ByVal Token As String, ByVal DropFolderPath As String, ByVal RecipientsEmailAddresses As String, ByVal ShareDays As Integer, ByVal RecordFileHistoryLog As String, ByVal NotifyDownloadByEmail As String, ByVal SendReadReceipt As String, ByVal LinkInFileAttachment As String, ByVal OverWriteFiles As String, ByVal SubFolderNamePrompt As String, ByVal UserEmailAsSender As String, ByVal EmailSubject As String, ByVal EmailBody As String, ByVal ElinkPassWord As String)
            ' Forwards all 14 arguments with Nothing as the caller state.
            Me.SendDropboxLinkAsync(Token, DropFolderPath, RecipientsEmailAddresses, ShareDays, RecordFileHistoryLog, NotifyDownloadByEmail, SendReadReceipt, LinkInFileAttachment, OverWriteFiles, SubFolderNamePrompt, UserEmailAsSender, EmailSubject, EmailBody, ElinkPassWord, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendDropboxLinkAsync(ByVal Token As String, ByVal DropFolderPath As String, ByVal RecipientsEmailAddresses As String, ByVal ShareDays As Integer, ByVal RecordFileHistoryLog As String, ByVal NotifyDownloadByEmail As String, ByVal SendReadReceipt As String, ByVal LinkInFileAttachment As String, ByVal OverWriteFiles As String, ByVal SubFolderNamePrompt As String, ByVal UserEmailAsSender As String, ByVal EmailSubject As String, ByVal EmailBody As String, ByVal ElinkPassWord As String, ByVal userState As Object)
            ' Creates the SendDropboxLink callback on the first asynchronous call only.
            If (Me.SendDropboxLinkOperationCompleted Is Nothing) Then
                ' Binds the handler that raises SendDropboxLinkCompleted.
                Me.SendDropboxLinkOperationCompleted = AddressOf Me.OnSendDropboxLinkOperationCompleted
            End If
            ' The argument array here must match the blocking call's array in order, because
            ' InvokeAsync reads the parameter layout from the method named SendDropboxLink.
            Me.InvokeAsync("SendDropboxLink", New Object() {Token, DropFolderPath, RecipientsEmailAddresses, ShareDays, RecordFileHistoryLog, NotifyDownloadByEmail, SendReadReceipt, LinkInFileAttachment, OverWriteFiles, SubFolderNamePrompt, UserEmailAsSender, EmailSubject, EmailBody, ElinkPassWord}, Me.SendDropboxLinkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for SendDropboxLink requests.
        ''' </summary>
        Private Sub OnSendDropboxLinkOperationCompleted(ByVal arg As Object)
            ' Checks the generated event backing field so no arguments are built when no handler
            ' is attached.
            If (Not (Me.SendDropboxLinkCompletedEvent) Is Nothing) Then
                ' Casts the callback argument back to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the data copied as received; handlers must check Error
                ' before reading the result.
                RaiseEvent SendDropboxLinkCompleted(Me, New SendDropboxLinkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/GetDropBoxDefaults", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDropBoxDefaults(ByVal Token As String) As GetDropBoxDefaultsResult
            ' Sends only the Token to GetDropBoxDefaults.
            Dim results() As Object = Me.Invoke("GetDropBoxDefaults", New Object() {Token})
            ' Casts the first response element to GetDropBoxDefaultsResult.
            Return CType(results(0),GetDropBoxDefaultsResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDropBoxDefaultsAsync(ByVal Token As String)
            ' Short overload that supplies Nothing as the caller state.
            Me.GetDropBoxDefaultsAsync(Token, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDropBoxDefaultsAsync(ByVal Token As String, ByVal userState As Object)
            ' Assigns the GetDropBoxDefaults callback field once per instance.
            If (Me.GetDropBoxDefaultsOperationCompleted Is Nothing) Then
                ' Binds the handler that raises GetDropBoxDefaultsCompleted.
                Me.GetDropBoxDefaultsOperationCompleted = AddressOf Me.OnGetDropBoxDefaultsOperationCompleted
            End If
            ' Starts the request in the background and returns at once.
            Me.InvokeAsync("GetDropBoxDefaults", New Object() {Token}, Me.GetDropBoxDefaultsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an asynchronous GetDropBoxDefaults request ends.
        ''' </summary>
        Private Sub OnGetDropBoxDefaultsOperationCompleted(ByVal arg As Object)
            ' Does nothing when GetDropBoxDefaultsCompleted has no handlers.
            If (Not (Me.GetDropBoxDefaultsCompletedEvent) Is Nothing) Then
                ' Recovers the typed completion data from the Object argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the result, error, cancel flag and caller state on to subscribers.
                RaiseEvent GetDropBoxDefaultsCompleted(Me, New GetDropBoxDefaultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/GetClientAppInfo", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClientAppInfo(ByVal AppName As String) As GetClientAppInfoResult
            ' Sends only AppName. Unlike most operations here there is no Token argument, so this
            ' call can be made before any token has been obtained.
            Dim results() As Object = Me.Invoke("GetClientAppInfo", New Object() {AppName})
            ' Casts the first response element to GetClientAppInfoResult.
            Return CType(results(0),GetClientAppInfoResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetClientAppInfoAsync(ByVal AppName As String)
            ' Convenience overload with Nothing as the caller state.
            Me.GetClientAppInfoAsync(AppName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetClientAppInfoAsync(ByVal AppName As String, ByVal userState As Object)
            ' Creates the GetClientAppInfo callback on first use.
            If (Me.GetClientAppInfoOperationCompleted Is Nothing) Then
                ' Binds the handler that raises GetClientAppInfoCompleted.
                Me.GetClientAppInfoOperationCompleted = AddressOf Me.OnGetClientAppInfoOperationCompleted
            End If
            ' Starts the one-argument request without blocking the caller.
            Me.InvokeAsync("GetClientAppInfo", New Object() {AppName}, Me.GetClientAppInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetClientAppInfo requests.
        ''' </summary>
        Private Sub OnGetClientAppInfoOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when no handler is attached.
            If (Not (Me.GetClientAppInfoCompletedEvent) Is Nothing) Then
                ' Casts the callback argument to the completion data that InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetClientAppInfoCompleted with the proxy as sender.
                RaiseEvent GetClientAppInfoCompleted(Me, New GetClientAppInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/AppendChunkGZip", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppendChunkGZip(ByVal Token As String, ByVal Path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal ChunkData() As Byte, ByVal Offset As Long, ByVal BytesRead As Integer, ByVal isLastChunk As Boolean) As <System.Xml.Serialization.XmlElementAttribute("AppendChunkResult")> AppendChunkResult
            ' ChunkData is written as base64 text in the XML body, so each 3 bytes of chunk become
            ' 4 characters; a 3,000-byte chunk is sent as 4,000 characters. Offset is a Long and
            ' so can hold positions past the Integer limit of 2,147,483,647, while BytesRead is an
            ' Integer.
            Dim results() As Object = Me.Invoke("AppendChunkGZip", New Object() {Token, Path, ChunkData, Offset, BytesRead, isLastChunk})
            ' The response element is named AppendChunkResult per the return attribute, and its
            ' value is cast to that type from the first array element.
            Return CType(results(0),AppendChunkResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AppendChunkGZipAsync(ByVal Token As String, ByVal Path As String, ByVal ChunkData() As Byte, ByVal Offset As Long, ByVal BytesRead As Integer, ByVal isLastChunk As Boolean)
            ' Forwards the chunk and its position values with Nothing as the caller state. When
            ' several chunks are in flight at once, the overload with userState lets handlers tell
            ' their completions apart.
            Me.AppendChunkGZipAsync(Token, Path, ChunkData, Offset, BytesRead, isLastChunk, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AppendChunkGZipAsync(ByVal Token As String, ByVal Path As String, ByVal ChunkData() As Byte, ByVal Offset As Long, ByVal BytesRead As Integer, ByVal isLastChunk As Boolean, ByVal userState As Object)
            ' Creates the AppendChunkGZip callback only on the first asynchronous chunk; later
            ' chunks reuse it.
            If (Me.AppendChunkGZipOperationCompleted Is Nothing) Then
                ' Binds the handler that raises AppendChunkGZipCompleted.
                Me.AppendChunkGZipOperationCompleted = AddressOf Me.OnAppendChunkGZipOperationCompleted
            End If
            ' Returns before the chunk is sent. The ChunkData array is held in the argument array
            ' until the request is serialized, so the caller should not refill that buffer while
            ' the call is pending.
            Me.InvokeAsync("AppendChunkGZip", New Object() {Token, Path, ChunkData, Offset, BytesRead, isLastChunk}, Me.AppendChunkGZipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for asynchronous chunk uploads.
        ''' </summary>
        Private Sub OnAppendChunkGZipOperationCompleted(ByVal arg As Object)
            ' Drops the completion when no handler is attached to AppendChunkGZipCompleted.
            If (Not (Me.AppendChunkGZipCompletedEvent) Is Nothing) Then
                ' Casts the callback argument back to InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes each chunk's outcome and the caller's state on, so a handler can tell
                ' which Offset the result belongs to if the state records it.
                RaiseEvent AppendChunkGZipCompleted(Me, New AppendChunkGZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/UserAdd", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UserAdd(ByVal OrgID As Long, ByVal CompanyCode As String, ByVal CompanyAdminUserID As String, ByVal CompanyPassword As String, ByVal LoginUserName As String, ByVal Password As String, ByVal FirstName As String, ByVal LastName As String, ByVal DivisionCode As String, ByVal StorageSizeInMB As Long, ByVal EmailAddress As String, ByVal WorkPhone As String, ByVal CellPhone As String, ByVal HomePhone As String, ByVal UserAddress As String, ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal Country As String, ByVal Notes As String, ByVal DisablePersonalStorage As String, ByVal ShowGroupSharesAsTopFolder As String, ByVal DisableFileViews As String, ByVal AllowNonExpiringLinks As String, ByVal PurgeUserFileDays As Integer, ByVal DisableProfileUpdate As String, ByVal AddaSharedFolder As String, ByVal SharedFolderOwnerUserName As String, ByVal SharedFolderName As String, ByVal CreateSharedFolderIfNotExists As String, ByVal SharedFolderAccessLevel As String, ByVal EnableWebDavAccess As String, ByVal EnableFTPAccess As String) As UserAddResult
            ' All 33 values must stay in declaration order, because the wrapped request names each
            ' element after the parameter at the same position. OrgID and StorageSizeInMB go out
            ' as Long values and PurgeUserFileDays as an Integer; the remaining options, including
            ' the access flags, are strings sent as given.
            Dim results() As Object = Me.Invoke("UserAdd", New Object() {OrgID, CompanyCode, CompanyAdminUserID, CompanyPassword, LoginUserName, Password, FirstName, LastName, DivisionCode, StorageSizeInMB, EmailAddress, WorkPhone, CellPhone, HomePhone, UserAddress, City, State, Zip, Country, Notes, DisablePersonalStorage, ShowGroupSharesAsTopFolder, DisableFileViews, AllowNonExpiringLinks, PurgeUserFileDays, DisableProfileUpdate, AddaSharedFolder, SharedFolderOwnerUserName, SharedFolderName, CreateSharedFolderIfNotExists, SharedFolderAccessLevel, EnableWebDavAccess, EnableFTPAccess})
            ' Casts the first response element to UserAddResult.
            Return CType(results(0),UserAddResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UserAddAsync(ByVal OrgID As Long, ByVal CompanyCode As String, ByVal CompanyAdminUserID As String, ByVal CompanyPassword As String, ByVal LoginUserName As String, ByVal Password As String, ByVal FirstName As String, ByVal LastName As String, ByVal DivisionCode As String, ByVal StorageSizeInMB As Long, ByVal EmailAddress As String, ByVal WorkPhone As String, ByVal CellPhone As String, ByVal HomePhone As String, ByVal UserAddress As String, ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal Country As String, ByVal Notes As String, ByVal DisablePersonalStorage As String, ByVal ShowGroupSharesAsTopFolder As String, ByVal DisableFileViews As String, ByVal AllowNonExpiringLinks As String, ByVal PurgeUserFileDays As Integer, ByVal DisableProfileUpdate As String, ByVal AddaSharedFolder As String, ByVal SharedFolderOwnerUserName As String, ByVal SharedFolderName As String, ByVal CreateSharedFolderIfNotExists As String, ByVal SharedFolderAccessLevel As String, ByVal EnableWebDavAccess As String, ByVal EnableFTPAccess As String)
            ' Forwards all 33 arguments with Nothing as the caller state.
            Me.UserAddAsync(OrgID, CompanyCode, CompanyAdminUserID, CompanyPassword, LoginUserName, Password, FirstName, LastName, DivisionCode, StorageSizeInMB, EmailAddress, WorkPhone, CellPhone, HomePhone, UserAddress, City, State, Zip, Country, Notes, DisablePersonalStorage, ShowGroupSharesAsTopFolder, DisableFileViews, AllowNonExpiringLinks, PurgeUserFileDays, DisableProfileUpdate, AddaSharedFolder, SharedFolderOwnerUserName, SharedFolderName, CreateSharedFolderIfNotExists, SharedFolderAccessLevel, EnableWebDavAccess, EnableFTPAccess, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UserAddAsync(ByVal OrgID As Long, ByVal CompanyCode As String, ByVal CompanyAdminUserID As String, ByVal CompanyPassword As String, ByVal LoginUserName As String, ByVal Password As String, ByVal FirstName As String, ByVal LastName As String, ByVal DivisionCode As String, ByVal StorageSizeInMB As Long, ByVal EmailAddress As String, ByVal WorkPhone As String, ByVal CellPhone As String, ByVal HomePhone As String, ByVal UserAddress As String, ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal Country As String, ByVal Notes As String, ByVal DisablePersonalStorage As String, ByVal ShowGroupSharesAsTopFolder As String, ByVal DisableFileViews As String, ByVal AllowNonExpiringLinks As String, ByVal PurgeUserFileDays As Integer, ByVal DisableProfileUpdate As String, ByVal AddaSharedFolder As String, ByVal SharedFolderOwnerUserName As String, ByVal SharedFolderName As String, ByVal CreateSharedFolderIfNotExists As String, ByVal SharedFolderAccessLevel As String, ByVal EnableWebDavAccess As String, ByVal EnableFTPAccess As String, ByVal userState As Object)
            ' Creates the UserAdd callback on the first asynchronous call only.
            If (Me.UserAddOperationCompleted Is Nothing) Then
                ' Binds the handler that raises UserAddCompleted.
                Me.UserAddOperationCompleted = AddressOf Me.OnUserAddOperationCompleted
            End If
            ' This array must match the blocking UserAdd array exactly, because InvokeAsync takes
            ' its parameter layout from the method named UserAdd.
            Me.InvokeAsync("UserAdd", New Object() {OrgID, CompanyCode, CompanyAdminUserID, CompanyPassword, LoginUserName, Password, FirstName, LastName, DivisionCode, StorageSizeInMB, EmailAddress, WorkPhone, CellPhone, HomePhone, UserAddress, City, State, Zip, Country, Notes, DisablePersonalStorage, ShowGroupSharesAsTopFolder, DisableFileViews, AllowNonExpiringLinks, PurgeUserFileDays, DisableProfileUpdate, AddaSharedFolder, SharedFolderOwnerUserName, SharedFolderName, CreateSharedFolderIfNotExists, SharedFolderAccessLevel, EnableWebDavAccess, EnableFTPAccess}, Me.UserAddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for asynchronous UserAdd requests.
        ''' </summary>
        Private Sub OnUserAddOperationCompleted(ByVal arg As Object)
            ' Skips all work while UserAddCompleted has no subscribers.
            If (Not (Me.UserAddCompletedEvent) Is Nothing) Then
                ' Recovers the typed completion data from the callback argument.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises UserAddCompleted with the result, any error, the cancel flag and the
                ' caller's state.
                RaiseEvent UserAddCompleted(Me, New UserAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/GroupShareAdd", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GroupShareAdd(ByVal Token As String, ByVal UserAccountWithWhomToShareFolder As String, ByVal SharedFolderName As String, ByVal SharedFolderAccessLevel As String, ByVal Notes As String) As GroupShareAddResult
            ' Sends five values in parameter order: Token, the account to share with, the folder
            ' name, the access level and Notes.
            Dim results() As Object = Me.Invoke("GroupShareAdd", New Object() {Token, UserAccountWithWhomToShareFolder, SharedFolderName, SharedFolderAccessLevel, Notes})
            ' Casts the first response element to GroupShareAddResult.
            Return CType(results(0),GroupShareAddResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GroupShareAddAsync(ByVal Token As String, ByVal UserAccountWithWhomToShareFolder As String, ByVal SharedFolderName As String, ByVal SharedFolderAccessLevel As String, ByVal Notes As String)
            ' Forwards the five arguments to the overload that takes a caller state, passing
            ' Nothing for that state.
            Me.GroupShareAddAsync(Token, UserAccountWithWhomToShareFolder, SharedFolderName, SharedFolderAccessLevel, Notes, Nothing)
        End Sub
        
    End Class
    
End Namespace
