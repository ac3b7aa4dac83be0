' Client-side proxy methods for thirteen operations of a remote SOAP web service, each offered as
' a blocking function and as a pair of Async overloads. The blocking function puts its arguments
' into an Object array and passes it to the inherited Invoke. Invoke matches the array by position
' to the same-named method, sends a document/literal wrapped request and returns the deserialized
' reply, whose first item is cast to the result type. The two Async overloads lead into one that
' caches a completion delegate in a per-operation field and starts InvokeAsync. When the reply
' arrives, a private handler wraps it in operation-specific event args and raises the matching
' Completed event, but only when a handler is attached.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ConvertDocToPDFStatus", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConvertDocToPDFStatus(ByVal Token As String, ByVal RequestId As Integer) As ConvertDocToPDFStatusResult
            ' Invoke finds the operation by this exact string among the class's SOAP methods and
            ' serializes the array against that method's parameters in order. The string must
            ' therefore equal the function name, and the array order must equal the signature. The
            ' call blocks the calling thread until a reply arrives or the protocol Timeout
            ' expires, and a SOAP fault comes back as a thrown SoapException.
            Dim results() As Object = Me.Invoke("ConvertDocToPDFStatus", New Object() {Token, RequestId})
            ' Invoke puts the return value at index 0, followed by any ByRef parameters. This
            ' operation has none, so index 0 is the only slot read.
            Return CType(results(0),ConvertDocToPDFStatusResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConvertDocToPDFStatusAsync(ByVal Token As String, ByVal RequestId As Integer)
            ' This overload supplies Nothing as userState, so its completion carries no token that
            ' tells it apart from other stateless calls to the same operation.
            Me.ConvertDocToPDFStatusAsync(Token, RequestId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConvertDocToPDFStatusAsync(ByVal Token As String, ByVal RequestId As Integer, ByVal userState As Object)
            ' The delegate is built on the first async call and kept in a field, so later calls on
            ' this instance reuse the same callback object.
            If (Me.ConvertDocToPDFStatusOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance's private handler, which turns the untyped
                ' base-class callback into the typed ConvertDocToPDFStatusCompleted event.
                Me.ConvertDocToPDFStatusOperationCompleted = AddressOf Me.OnConvertDocToPDFStatusOperationCompleted
            End If
            ' InvokeAsync returns at once and finds the operation by name, so the request is built
            ' from the blocking method's attribute metadata. The callback is posted through the
            ' synchronization context current at this moment; in a UI app the Completed event
            ' therefore fires on the thread that started the call.
            Me.InvokeAsync("ConvertDocToPDFStatus", New Object() {Token, RequestId}, Me.ConvertDocToPDFStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The argument arrives as Object because the callback delegate takes a single untyped
        ''' parameter.
        ''' </summary>
        Private Sub OnConvertDocToPDFStatusOperationCompleted(ByVal arg As Object)
            ' ConvertDocToPDFStatusCompletedEvent is the hidden backing delegate of the event and
            ' is Nothing while no handler is attached. In that case the reply is dropped, together
            ' with any error it carried.
            If (Not (Me.ConvertDocToPDFStatusCompletedEvent) Is Nothing) Then
                ' The base class hands an InvokeCompletedEventArgs to this callback, so the cast
                ' recovers the reply details.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the same array the blocking call would return. Error, Cancelled
                ' and UserState pass through unchanged, so a handler can check for a fault or
                ' cancellation before reading the result and can match the reply to the userState
                ' of the call that started it.
                RaiseEvent ConvertDocToPDFStatusCompleted(Me, New ConvertDocToPDFStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ConvertImageToPDF", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConvertImageToPDF(ByVal Token As String, ByVal SourceImagePath() As String, ByVal DestinationPath As String, ByVal PDFFileName As String, ByVal PageFormatType As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ImageHeight As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ImageWidth As String) As ConvertImageToPDFResult
            ' SourceImagePath is a String array, serialized as one wrapper element holding one
            ' child per path. ImageHeight and ImageWidth are marked IsNullable true, so a Nothing
            ' value is sent as an element flagged xsi:nil rather than left out. Both sizes are
            ' strings, so the caller formats any number itself.
            Dim results() As Object = Me.Invoke("ConvertImageToPDF", New Object() {Token, SourceImagePath, DestinationPath, PDFFileName, PageFormatType, ImageHeight, ImageWidth})
            Return CType(results(0),ConvertImageToPDFResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConvertImageToPDFAsync(ByVal Token As String, ByVal SourceImagePath() As String, ByVal DestinationPath As String, ByVal PDFFileName As String, ByVal PageFormatType As String, ByVal ImageHeight As String, ByVal ImageWidth As String)
            ' This overload carries no nullability attributes of its own. InvokeAsync still
            ' resolves the operation by name, so ImageHeight and ImageWidth get the same nil
            ' handling as in the blocking method.
            Me.ConvertImageToPDFAsync(Token, SourceImagePath, DestinationPath, PDFFileName, PageFormatType, ImageHeight, ImageWidth, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConvertImageToPDFAsync(ByVal Token As String, ByVal SourceImagePath() As String, ByVal DestinationPath As String, ByVal PDFFileName As String, ByVal PageFormatType As String, ByVal ImageHeight As String, ByVal ImageWidth As String, ByVal userState As Object)
            ' The check keeps a delegate created by any earlier async ConvertImageToPDF call
            ' instead of replacing it.
            If (Me.ConvertImageToPDFOperationCompleted Is Nothing) Then
                Me.ConvertImageToPDFOperationCompleted = AddressOf Me.OnConvertImageToPDFOperationCompleted
            End If
            ' This seven-value array repeats the one in ConvertImageToPDF. A parameter added to
            ' the operation must go into the same position here, in the blocking array and in both
            ' overload signatures.
            Me.InvokeAsync("ConvertImageToPDF", New Object() {Token, SourceImagePath, DestinationPath, PDFFileName, PageFormatType, ImageHeight, ImageWidth}, Me.ConvertImageToPDFOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertImageToPDFOperationCompleted(ByVal arg As Object)
            ' With no handler attached this callback does nothing. A caller that uses only the
            ' Async form must subscribe to ConvertImageToPDFCompleted before starting the call, or
            ' the reply is never seen.
            If (Not (Me.ConvertImageToPDFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event-args object is built for each completion, so handlers of separate
                ' calls never share one instance.
                RaiseEvent ConvertImageToPDFCompleted(Me, New ConvertImageToPDFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemDescription", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemDescription(ByVal Token As String, ByVal Path As String) As ItemDescriptionResult
            ' With the wrapped parameter style, each parameter name becomes the name of its
            ' request element, so Token and Path appear on the wire under exactly those names.
            Dim results() As Object = Me.Invoke("ItemDescription", New Object() {Token, Path})
            Return CType(results(0),ItemDescriptionResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItemDescriptionAsync(ByVal Token As String, ByVal Path As String)
            ' Passes Nothing so that callers who need no correlation can start several
            ' ItemDescription calls without inventing state objects.
            Me.ItemDescriptionAsync(Token, Path, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItemDescriptionAsync(ByVal Token As String, ByVal Path As String, ByVal userState As Object)
            ' The Nothing check runs on every call but assigns only once per instance.
            If (Me.ItemDescriptionOperationCompleted Is Nothing) Then
                Me.ItemDescriptionOperationCompleted = AddressOf Me.OnItemDescriptionOperationCompleted
            End If
            ' userState stays on the client. It goes to the base class, which uses it to track the
            ' pending call and hands it back in the completed event args, and it is never part of
            ' the request.
            Me.InvokeAsync("ItemDescription", New Object() {Token, Path}, Me.ItemDescriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemDescriptionOperationCompleted(ByVal arg As Object)
            ' Exceptions raised during the async request do not propagate to the caller. They
            ' reach handlers only through Error, and are lost when this check finds no handler.
            If (Not (Me.ItemDescriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If the service returned a fault, invokeArgs.Error carries it and Results is not
                ' a usable reply.
                RaiseEvent ItemDescriptionCompleted(Me, New ItemDescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemCommentAdd", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemCommentAdd(ByVal Token As String, ByVal Path As String, ByVal Comment As String, ByVal FullName As String, ByVal ParentId As Integer) As ItemCommentAddResult
            ' ParentId is an Integer, so it cannot be Nothing. An element for it is always sent,
            ' holding 0 when the caller passes the default value.
            Dim results() As Object = Me.Invoke("ItemCommentAdd", New Object() {Token, Path, Comment, FullName, ParentId})
            Return CType(results(0),ItemCommentAddResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItemCommentAddAsync(ByVal Token As String, ByVal Path As String, ByVal Comment As String, ByVal FullName As String, ByVal ParentId As Integer)
            ' The five values are forwarded in the same order the blocking ItemCommentAdd uses.
            Me.ItemCommentAddAsync(Token, Path, Comment, FullName, ParentId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItemCommentAddAsync(ByVal Token As String, ByVal Path As String, ByVal Comment As String, ByVal FullName As String, ByVal ParentId As Integer, ByVal userState As Object)
            ' The cached delegate is specific to ItemCommentAdd; each operation in this class
            ' keeps its own field.
            If (Me.ItemCommentAddOperationCompleted Is Nothing) Then
                Me.ItemCommentAddOperationCompleted = AddressOf Me.OnItemCommentAddOperationCompleted
            End If
            ' The base class can cancel this pending call through CancelAsync with the same
            ' userState, after which the completed event reports Cancelled as True.
            Me.InvokeAsync("ItemCommentAdd", New Object() {Token, Path, Comment, FullName, ParentId}, Me.ItemCommentAddOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemCommentAddOperationCompleted(ByVal arg As Object)
            ' A handler added after the reply has been posted does not receive it, because this
            ' check runs only when the callback executes.
            If (Not (Me.ItemCommentAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with Me as sender, so one handler can serve several proxy
                ' instances and tell them apart.
                RaiseEvent ItemCommentAddCompleted(Me, New ItemCommentAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemCommentUpdate", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemCommentUpdate(ByVal Token As String, ByVal ItemComment As String, ByVal CommentId As Integer) As ItemCommentUpdateResult
            ' Unlike ItemCommentAdd, no path is sent. The comment is identified only by the
            ' integer CommentId, which follows the new text in the array.
            Dim results() As Object = Me.Invoke("ItemCommentUpdate", New Object() {Token, ItemComment, CommentId})
            Return CType(results(0),ItemCommentUpdateResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItemCommentUpdateAsync(ByVal Token As String, ByVal ItemComment As String, ByVal CommentId As Integer)
            ' Forwards to the four-argument overload with a Nothing state.
            Me.ItemCommentUpdateAsync(Token, ItemComment, CommentId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItemCommentUpdateAsync(ByVal Token As String, ByVal ItemComment As String, ByVal CommentId As Integer, ByVal userState As Object)
            If (Me.ItemCommentUpdateOperationCompleted Is Nothing) Then
                Me.ItemCommentUpdateOperationCompleted = AddressOf Me.OnItemCommentUpdateOperationCompleted
            End If
            ' The argument order here must match the blocking ItemCommentUpdate, so the text comes
            ' before CommentId.
            Me.InvokeAsync("ItemCommentUpdate", New Object() {Token, ItemComment, CommentId}, Me.ItemCommentUpdateOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemCommentUpdateOperationCompleted(ByVal arg As Object)
            ' When the event has no subscribers, a completed update goes unreported on the client.
            If (Not (Me.ItemCommentUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged from the base-class
                ' arguments.
                RaiseEvent ItemCommentUpdateCompleted(Me, New ItemCommentUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemCommentRemove", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemCommentRemove(ByVal Token As String, ByVal CommentId As Integer) As ItemCommentRemoveResult
            ' Only the token and the integer CommentId are sent, two elements in that order.
            Dim results() As Object = Me.Invoke("ItemCommentRemove", New Object() {Token, CommentId})
            Return CType(results(0),ItemCommentRemoveResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItemCommentRemoveAsync(ByVal Token As String, ByVal CommentId As Integer)
            ' Supplies Nothing as userState for callers that do not need to correlate replies.
            Me.ItemCommentRemoveAsync(Token, CommentId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItemCommentRemoveAsync(ByVal Token As String, ByVal CommentId As Integer, ByVal userState As Object)
            If (Me.ItemCommentRemoveOperationCompleted Is Nothing) Then
                Me.ItemCommentRemoveOperationCompleted = AddressOf Me.OnItemCommentRemoveOperationCompleted
            End If
            ' When a non-Nothing userState is given, the base class also uses it to identify this
            ' call for CancelAsync.
            Me.InvokeAsync("ItemCommentRemove", New Object() {Token, CommentId}, Me.ItemCommentRemoveOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemCommentRemoveOperationCompleted(ByVal arg As Object)
            ' The backing delegate is read once here, and the event raised below goes to whatever
            ' handlers it holds.
            If (Not (Me.ItemCommentRemoveCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args let handlers read the ItemCommentRemove reply without
                ' casting it themselves.
                RaiseEvent ItemCommentRemoveCompleted(Me, New ItemCommentRemoveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemCommentsList", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemCommentsList(ByVal Token As String, ByVal ItemPath As String) As ItemCommentsListResult
            ' The path parameter here is named ItemPath, not Path as in ItemDescription and
            ' ItemCommentAdd, so the request element is ItemPath. Renaming this parameter would
            ' change the XML the service receives.
            Dim results() As Object = Me.Invoke("ItemCommentsList", New Object() {Token, ItemPath})
            Return CType(results(0),ItemCommentsListResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ItemCommentsListAsync(ByVal Token As String, ByVal ItemPath As String)
            ' Forwards with a Nothing state.
            Me.ItemCommentsListAsync(Token, ItemPath, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ItemCommentsListAsync(ByVal Token As String, ByVal ItemPath As String, ByVal userState As Object)
            If (Me.ItemCommentsListOperationCompleted Is Nothing) Then
                Me.ItemCommentsListOperationCompleted = AddressOf Me.OnItemCommentsListOperationCompleted
            End If
            ' The same two values as in the blocking call, in the same order.
            Me.InvokeAsync("ItemCommentsList", New Object() {Token, ItemPath}, Me.ItemCommentsListOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemCommentsListOperationCompleted(ByVal arg As Object)
            ' No handler means no notification and no error report for this list request.
            If (Not (Me.ItemCommentsListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the same Results array the blocking ItemCommentsList would
                ' have cast at index 0.
                RaiseEvent ItemCommentsListCompleted(Me, New ItemCommentsListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/GroupShareGetFoldersFullControl", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GroupShareGetFoldersFullControl(ByVal Token As String) As GroupShareGetFoldersFullControlResult
            ' Even a single argument must be wrapped in an Object array, because Invoke takes the
            ' parameters as one array.
            Dim results() As Object = Me.Invoke("GroupShareGetFoldersFullControl", New Object() {Token})
            Return CType(results(0),GroupShareGetFoldersFullControlResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GroupShareGetFoldersFullControlAsync(ByVal Token As String)
            ' Forwards with a Nothing state.
            Me.GroupShareGetFoldersFullControlAsync(Token, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GroupShareGetFoldersFullControlAsync(ByVal Token As String, ByVal userState As Object)
            ' The first async call on an instance sets up the delegate; later calls reuse it.
            If (Me.GroupShareGetFoldersFullControlOperationCompleted Is Nothing) Then
                Me.GroupShareGetFoldersFullControlOperationCompleted = AddressOf Me.OnGroupShareGetFoldersFullControlOperationCompleted
            End If
            ' The one-element array mirrors the blocking call; the token is the only request
            ' content.
            Me.InvokeAsync("GroupShareGetFoldersFullControl", New Object() {Token}, Me.GroupShareGetFoldersFullControlOperationCompleted, userState)
        End Sub
        
        Private Sub OnGroupShareGetFoldersFullControlOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing is subscribed.
            If (Not (Me.GroupShareGetFoldersFullControlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is this proxy instance.
                RaiseEvent GroupShareGetFoldersFullControlCompleted(Me, New GroupShareGetFoldersFullControlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FileShareGetHeaderInfo", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileShareGetHeaderInfo(ByVal FileShareKey As String, ByVal ClientID As String, ByVal Password As String, ByVal AllowedIPList As String) As <System.Xml.Serialization.XmlElementAttribute("FileShareHeaderResult")> FileShareHeaderResult
            ' The return value's XmlElementAttribute names the reply element
            ' FileShareHeaderResult, which is read into index 0. No Token is sent; FileShareKey,
            ' ClientID, Password and AllowedIPList are plain string elements sent in that order.
            Dim results() As Object = Me.Invoke("FileShareGetHeaderInfo", New Object() {FileShareKey, ClientID, Password, AllowedIPList})
            Return CType(results(0),FileShareHeaderResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FileShareGetHeaderInfoAsync(ByVal FileShareKey As String, ByVal ClientID As String, ByVal Password As String, ByVal AllowedIPList As String)
            ' Forwards the four strings with a Nothing state.
            Me.FileShareGetHeaderInfoAsync(FileShareKey, ClientID, Password, AllowedIPList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FileShareGetHeaderInfoAsync(ByVal FileShareKey As String, ByVal ClientID As String, ByVal Password As String, ByVal AllowedIPList As String, ByVal userState As Object)
            If (Me.FileShareGetHeaderInfoOperationCompleted Is Nothing) Then
                Me.FileShareGetHeaderInfoOperationCompleted = AddressOf Me.OnFileShareGetHeaderInfoOperationCompleted
            End If
            ' The argument order must stay in step with the blocking FileShareGetHeaderInfo.
            Me.InvokeAsync("FileShareGetHeaderInfo", New Object() {FileShareKey, ClientID, Password, AllowedIPList}, Me.FileShareGetHeaderInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnFileShareGetHeaderInfoOperationCompleted(ByVal arg As Object)
            ' As elsewhere, the event fires only when FileShareGetHeaderInfoCompleted has a
            ' subscriber.
            If (Not (Me.FileShareGetHeaderInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the header reply through the typed event args built here.
                RaiseEvent FileShareGetHeaderInfoCompleted(Me, New FileShareGetHeaderInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FileShareGetItems", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileShareGetItems(ByVal FSToken As String, ByVal FileID As String, ByVal FolderPath As String, ByVal IncludeComments As String) As <System.Xml.Serialization.XmlElementAttribute("FileShareItemResult")> FileShareItemResult
            ' IncludeComments is declared as String, not Boolean, so whatever text the caller
            ' passes is sent as is, without conversion.
            Dim results() As Object = Me.Invoke("FileShareGetItems", New Object() {FSToken, FileID, FolderPath, IncludeComments})
            Return CType(results(0),FileShareItemResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FileShareGetItemsAsync(ByVal FSToken As String, ByVal FileID As String, ByVal FolderPath As String, ByVal IncludeComments As String)
            ' Forwards with a Nothing state.
            Me.FileShareGetItemsAsync(FSToken, FileID, FolderPath, IncludeComments, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FileShareGetItemsAsync(ByVal FSToken As String, ByVal FileID As String, ByVal FolderPath As String, ByVal IncludeComments As String, ByVal userState As Object)
            If (Me.FileShareGetItemsOperationCompleted Is Nothing) Then
                Me.FileShareGetItemsOperationCompleted = AddressOf Me.OnFileShareGetItemsOperationCompleted
            End If
            ' Four strings, in the order FSToken, FileID, FolderPath, IncludeComments.
            Me.InvokeAsync("FileShareGetItems", New Object() {FSToken, FileID, FolderPath, IncludeComments}, Me.FileShareGetItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnFileShareGetItemsOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the item list from this async call is discarded.
            If (Not (Me.FileShareGetItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error must be checked before the result is used, since a faulted call has no
                ' reply to read.
                RaiseEvent FileShareGetItemsCompleted(Me, New FileShareGetItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FileShareDownloadFiles", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileShareDownloadFiles(ByVal FSToken As String, ByVal FileIDList As String, ByVal PathList As String) As <System.Xml.Serialization.XmlElementAttribute("FileShareItemResult")> DownloadFileResult
            ' The reply element is named FileShareItemResult, the same name FileShareGetItems
            ' reads, but here it is deserialized as DownloadFileResult; the attribute name, not
            ' the type name, decides which element is read. FileIDList and PathList are single
            ' strings, so any list format is up to the caller.
            Dim results() As Object = Me.Invoke("FileShareDownloadFiles", New Object() {FSToken, FileIDList, PathList})
            Return CType(results(0),DownloadFileResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FileShareDownloadFilesAsync(ByVal FSToken As String, ByVal FileIDList As String, ByVal PathList As String)
            ' Forwards with a Nothing state.
            Me.FileShareDownloadFilesAsync(FSToken, FileIDList, PathList, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FileShareDownloadFilesAsync(ByVal FSToken As String, ByVal FileIDList As String, ByVal PathList As String, ByVal userState As Object)
            If (Me.FileShareDownloadFilesOperationCompleted Is Nothing) Then
                Me.FileShareDownloadFilesOperationCompleted = AddressOf Me.OnFileShareDownloadFilesOperationCompleted
            End If
            ' The three strings follow the blocking method's order.
            Me.InvokeAsync("FileShareDownloadFiles", New Object() {FSToken, FileIDList, PathList}, Me.FileShareDownloadFilesOperationCompleted, userState)
        End Sub
        
        Private Sub OnFileShareDownloadFilesOperationCompleted(ByVal arg As Object)
            ' The handler check guards the cast and event construction below.
            If (Not (Me.FileShareDownloadFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the DownloadFileResult reply to handlers.
                RaiseEvent FileShareDownloadFilesCompleted(Me, New FileShareDownloadFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FileShareAppendComment", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileShareAppendComment(ByVal FSToken As String, ByVal FileID As String, ByVal Path As String, ByVal AppendersName As String, ByVal NewComment As String) As <System.Xml.Serialization.XmlElementAttribute("AppendCommentResult")> AppendCommentResult
            ' The reply element is named AppendCommentResult. The five request values, all strings
            ' including FileID, are sent in signature order.
            Dim results() As Object = Me.Invoke("FileShareAppendComment", New Object() {FSToken, FileID, Path, AppendersName, NewComment})
            Return CType(results(0),AppendCommentResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FileShareAppendCommentAsync(ByVal FSToken As String, ByVal FileID As String, ByVal Path As String, ByVal AppendersName As String, ByVal NewComment As String)
            ' Forwards the five strings with a Nothing state.
            Me.FileShareAppendCommentAsync(FSToken, FileID, Path, AppendersName, NewComment, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FileShareAppendCommentAsync(ByVal FSToken As String, ByVal FileID As String, ByVal Path As String, ByVal AppendersName As String, ByVal NewComment As String, ByVal userState As Object)
            If (Me.FileShareAppendCommentOperationCompleted Is Nothing) Then
                Me.FileShareAppendCommentOperationCompleted = AddressOf Me.OnFileShareAppendCommentOperationCompleted
            End If
            ' Any change to the parameter list must be made in this array as well as in the
            ' blocking call's array.
            Me.InvokeAsync("FileShareAppendComment", New Object() {FSToken, FileID, Path, AppendersName, NewComment}, Me.FileShareAppendCommentOperationCompleted, userState)
        End Sub
        
        Private Sub OnFileShareAppendCommentOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the outcome of the append is not reported to the client.
            If (Not (Me.FileShareAppendCommentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded to the handler unchanged.
                RaiseEvent FileShareAppendCommentCompleted(Me, New FileShareAppendCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FileShareItemThumbnail", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileShareItemThumbnail(ByVal FSToken As String, ByVal Type As String, ByVal Path As String) As <System.Xml.Serialization.XmlElementAttribute("ItemThumbnailResult")> FileShareItemImageResult
            ' The reply element is named ItemThumbnailResult and is read into a
            ' FileShareItemImageResult. The parameter named Type is sent as an element named Type.
            Dim results() As Object = Me.Invoke("FileShareItemThumbnail", New Object() {FSToken, Type, Path})
            Return CType(results(0),FileShareItemImageResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FileShareItemThumbnailAsync(ByVal FSToken As String, ByVal Type As String, ByVal Path As String)
            ' Forwards with a Nothing state.
            Me.FileShareItemThumbnailAsync(FSToken, Type, Path, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FileShareItemThumbnailAsync(ByVal FSToken As String, ByVal Type As String, ByVal Path As String, ByVal userState As Object)
            If (Me.FileShareItemThumbnailOperationCompleted Is Nothing) Then
                Me.FileShareItemThumbnailOperationCompleted = AddressOf Me.OnFileShareItemThumbnailOperationCompleted
            End If
            ' Values are sent in the order FSToken, Type, Path, as in the blocking method.
            Me.InvokeAsync("FileShareItemThumbnail", New Object() {FSToken, Type, Path}, Me.FileShareItemThumbnailOperationCompleted, userState)
        End Sub
        
        Private Sub OnFileShareItemThumbnailOperationCompleted(ByVal arg As Object)
            ' The event is raised only when FileShareItemThumbnailCompleted has at least one
            ' handler.
            If (Not (Me.FileShareItemThumbnailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is where the thumbnail reply, or the error that replaced it, reaches
                ' subscribers.
                RaiseEvent FileShareItemThumbnailCompleted(Me, New FileShareItemThumbnailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
