' Exposes the remote service's item operations as methods of a SOAP client proxy: view, delete,
' create folder, cut, copy, paste, upload, chunked append, properties, thumbnail, page image and
' indexing. Each operation has a blocking function that sends its arguments through Invoke and
' casts the first returned element to the typed result. Each also has two asynchronous overloads:
' the shorter passes a Nothing user state to the longer, which lazily creates a cached completion
' delegate and hands the call to InvokeAsync. When the reply arrives, that delegate's private
' handler wraps the outcome in event arguments and raises the operation's completed event, but
' only if a handler is attached.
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
        ''' Document/literal, wrapped: the request body is one element named after the operation,
        ''' with one child per parameter, each named exactly like the parameter. Renaming Token or
        ''' Path here therefore changes the XML that is sent. The first argument is the action URI
        ''' that goes into the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ViewFile", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ViewFile(ByVal Token As String, ByVal Path As String) As <System.Xml.Serialization.XmlElementAttribute("DownloadFileResult")> DownloadFileResult
            ' Invoke finds the method metadata by the name in its first argument and serialises
            ' the array against that method's parameter list. The string must match the method
            ' name, and the array order must match the parameter order. A SOAP fault from the
            ' server surfaces as a SoapException.
            Dim results() As Object = Me.Invoke("ViewFile", New Object() {Token, Path})
            ' Element 0 of the result array holds the return value. Because of the attribute on
            ' the return type, it is read from a response element named DownloadFileResult rather
            ' than the default ViewFileResult, so that name must agree with what the server sends.
            Return CType(results(0),DownloadFileResult)
        End Function
        
        ''' <summary>
        ''' Same as the longer overload with no user state; the outcome is reported only through the
        ''' ViewFileCompleted event, never as a return value.
        ''' </summary>
        Public Overloads Sub ViewFileAsync(ByVal Token As String, ByVal Path As String)
            Me.ViewFileAsync(Token, Path, Nothing)
        End Sub
        
        Public Overloads Sub ViewFileAsync(ByVal Token As String, ByVal Path As String, ByVal userState As Object)
            ' The delegate is created on first use and kept in the field, so every later
            ' asynchronous ViewFile call reuses the same callback instead of allocating a new one.
            If (Me.ViewFileOperationCompleted Is Nothing) Then
                Me.ViewFileOperationCompleted = AddressOf Me.OnViewFileOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background. The callback is
            ' posted through the synchronization context captured at this call, so in a UI
            ' application the handler runs on the thread that started the call. userState travels
            ' unchanged to the event arguments, which lets a caller tell concurrent calls apart.
            Me.InvokeAsync("ViewFile", New Object() {Token, Path}, Me.ViewFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnViewFileOperationCompleted(ByVal arg As Object)
            ' ViewFileCompletedEvent is the implicit backing delegate of the ViewFileCompleted
            ' event. When nobody has subscribed it is Nothing, and the whole outcome, including
            ' any error, is dropped without notice.
            If (Not (Me.ViewFileCompletedEvent) Is Nothing) Then
                ' The parameter is typed Object to fit the callback signature. The framework
                ' supplies an InvokeCompletedEventArgs, so this cast recovers the results, error,
                ' cancellation flag and user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values are passed through unchanged and in the same order the base
                ' arguments hold them; the results array is not inspected here even when Error is
                ' set.
                RaiseEvent ViewFileCompleted(Me, New ViewFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Because of the XmlArrayItem attribute on the parameter below, each ItemToDelete is
        ''' written as an Item element inside an ItemsToDelete wrapper. IsNullable False means
        ''' Nothing entries are not written as nil elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/DeleteItems", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteItems(ByVal Token As String, <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)> ByVal ItemsToDelete() As ItemToDelete) As DeleteItemsResult
            ' An empty array is still sent, as an empty wrapper element; the request is made
            ' regardless of how many items it holds.
            Dim results() As Object = Me.Invoke("DeleteItems", New Object() {Token, ItemsToDelete})
            ' No element name is set on this return type, so the response is read from the default
            ' DeleteItemsResult element.
            Return CType(results(0),DeleteItemsResult)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state. If several deletions are in flight at once, their
        ''' completion handlers cannot tell them apart, so overlapping calls should use the longer
        ''' overload.
        ''' </summary>
        Public Overloads Sub DeleteItemsAsync(ByVal Token As String, ByVal ItemsToDelete() As ItemToDelete)
            Me.DeleteItemsAsync(Token, ItemsToDelete, Nothing)
        End Sub
        
        Public Overloads Sub DeleteItemsAsync(ByVal Token As String, ByVal ItemsToDelete() As ItemToDelete, ByVal userState As Object)
            If (Me.DeleteItemsOperationCompleted Is Nothing) Then
                Me.DeleteItemsOperationCompleted = AddressOf Me.OnDeleteItemsOperationCompleted
            End If
            ' This argument array must list the same values in the same order as the synchronous
            ' DeleteItems call, because InvokeAsync matches them against that method's parameters.
            Me.InvokeAsync("DeleteItems", New Object() {Token, ItemsToDelete}, Me.DeleteItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteItemsOperationCompleted(ByVal arg As Object)
            ' Subscribers are checked when the reply arrives, not when the call starts, so a
            ' handler attached after DeleteItemsAsync was called but before completion still
            ' receives the result.
            If (Not (Me.DeleteItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteItemsCompleted(Me, New DeleteItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Path and NewFolderName travel as separate child elements; nothing here joins the folder
        ''' name onto the path or checks either string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/CreateFolder", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateFolder(ByVal Token As String, ByVal Path As String, ByVal NewFolderName As String) As CreateFolderResult
            ' For example, token t, path p and name n go out in that order as the three children
            ' of the CreateFolder request element.
            Dim results() As Object = Me.Invoke("CreateFolder", New Object() {Token, Path, NewFolderName})
            Return CType(results(0),CreateFolderResult)
        End Function
        
        Public Overloads Sub CreateFolderAsync(ByVal Token As String, ByVal Path As String, ByVal NewFolderName As String)
            Me.CreateFolderAsync(Token, Path, NewFolderName, Nothing)
        End Sub
        
        Public Overloads Sub CreateFolderAsync(ByVal Token As String, ByVal Path As String, ByVal NewFolderName As String, ByVal userState As Object)
            If (Me.CreateFolderOperationCompleted Is Nothing) Then
                Me.CreateFolderOperationCompleted = AddressOf Me.OnCreateFolderOperationCompleted
            End If
            ' Each operation keeps its own cached callback field, so a completed CreateFolderAsync
            ' call never raises another operation's event, even when calls of different kinds
            ' overlap.
            Me.InvokeAsync("CreateFolder", New Object() {Token, Path, NewFolderName}, Me.CreateFolderOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateFolderOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateFolderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' CreateFolderCompletedEventArgs receives the raw results array; turning element 0
                ' into a CreateFolderResult is left to that class.
                RaiseEvent CreateFolderCompleted(Me, New CreateFolderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CutItems and CopyItems have the same request shape, a token plus an Item array. They
        ''' differ only in element type, operation name and action URI.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/CutItems", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CutItems(ByVal Token As String, <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)> ByVal ItemsToCut() As ItemToCut) As CutItemsResult
            Dim results() As Object = Me.Invoke("CutItems", New Object() {Token, ItemsToCut})
            Return CType(results(0),CutItemsResult)
        End Function
        
        Public Overloads Sub CutItemsAsync(ByVal Token As String, ByVal ItemsToCut() As ItemToCut)
            Me.CutItemsAsync(Token, ItemsToCut, Nothing)
        End Sub
        
        Public Overloads Sub CutItemsAsync(ByVal Token As String, ByVal ItemsToCut() As ItemToCut, ByVal userState As Object)
            If (Me.CutItemsOperationCompleted Is Nothing) Then
                Me.CutItemsOperationCompleted = AddressOf Me.OnCutItemsOperationCompleted
            End If
            ' A pending call can be cancelled through the inherited CancelAsync by passing the
            ' same userState, which then arrives here with Cancelled true. That is why each call
            ' needs a distinct user state if any one of them may need to be cancelled.
            Me.InvokeAsync("CutItems", New Object() {Token, ItemsToCut}, Me.CutItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCutItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CutItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CutItemsCompleted(Me, New CutItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/CopyItems", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CopyItems(ByVal Token As String, <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)> ByVal ItemsToCopy() As ItemToCopy) As CopyItemsResult
            ' The array reference is placed in the argument array as is; the entries are read when
            ' the request is serialised.
            Dim results() As Object = Me.Invoke("CopyItems", New Object() {Token, ItemsToCopy})
            Return CType(results(0),CopyItemsResult)
        End Function
        
        Public Overloads Sub CopyItemsAsync(ByVal Token As String, ByVal ItemsToCopy() As ItemToCopy)
            Me.CopyItemsAsync(Token, ItemsToCopy, Nothing)
        End Sub
        
        Public Overloads Sub CopyItemsAsync(ByVal Token As String, ByVal ItemsToCopy() As ItemToCopy, ByVal userState As Object)
            If (Me.CopyItemsOperationCompleted Is Nothing) Then
                Me.CopyItemsOperationCompleted = AddressOf Me.OnCopyItemsOperationCompleted
            End If
            Me.InvokeAsync("CopyItems", New Object() {Token, ItemsToCopy}, Me.CopyItemsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCopyItemsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CopyItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CopyItemsCompleted(Me, New CopyItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Paste sends only the token and a destination path. This class holds no clipboard state:
        ''' its only state between calls is the cached completion delegates. Any link between an
        ''' earlier CutItems or CopyItems and this call is therefore not kept by the proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/Paste", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Paste(ByVal Token As String, ByVal Path As String) As PasteResult
            Dim results() As Object = Me.Invoke("Paste", New Object() {Token, Path})
            ' If the reply element is not a PasteResult, CType throws InvalidCastException; a
            ' Nothing element simply comes back as Nothing.
            Return CType(results(0),PasteResult)
        End Function
        
        Public Overloads Sub PasteAsync(ByVal Token As String, ByVal Path As String)
            Me.PasteAsync(Token, Path, Nothing)
        End Sub
        
        Public Overloads Sub PasteAsync(ByVal Token As String, ByVal Path As String, ByVal userState As Object)
            If (Me.PasteOperationCompleted Is Nothing) Then
                Me.PasteOperationCompleted = AddressOf Me.OnPasteOperationCompleted
            End If
            Me.InvokeAsync("Paste", New Object() {Token, Path}, Me.PasteOperationCompleted, userState)
        End Sub
        
        Private Sub OnPasteOperationCompleted(ByVal arg As Object)
            If (Not (Me.PasteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PasteCompleted(Me, New PasteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FileData is sent as base64 text inside the XML, which grows the payload by a third
        ''' because every 3 input bytes become 4 characters. For example, a 3,000,000-byte file goes
        ''' out as 4,000,000 characters, all in one request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/UploadFile", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFile(ByVal Token As String, ByVal Path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal FileData() As Byte) As UploadFileResult
            ' The byte array occupies the third slot, matching FileData's position in the
            ' parameter list.
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {Token, Path, FileData})
            Return CType(results(0),UploadFileResult)
        End Function
        
        Public Overloads Sub UploadFileAsync(ByVal Token As String, ByVal Path As String, ByVal FileData() As Byte)
            Me.UploadFileAsync(Token, Path, FileData, Nothing)
        End Sub
        
        Public Overloads Sub UploadFileAsync(ByVal Token As String, ByVal Path As String, ByVal FileData() As Byte, ByVal userState As Object)
            If (Me.UploadFileOperationCompleted Is Nothing) Then
                Me.UploadFileOperationCompleted = AddressOf Me.OnUploadFileOperationCompleted
            End If
            Me.InvokeAsync("UploadFile", New Object() {Token, Path, FileData}, Me.UploadFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadFileCompleted(Me, New UploadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ChunkData uses the same base64 encoding as UploadFile. Offset is a Long, so it can carry
        ''' positions above Integer.MaxValue (2,147,483,647), while BytesRead is an Integer. Nothing
        ''' here checks that BytesRead fits ChunkData's length or that offsets from successive calls
        ''' follow on from each other.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/AppendChunk", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppendChunk(ByVal Token As String, ByVal Path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal ChunkData() As Byte, ByVal Offset As Long, ByVal BytesRead As Integer, ByVal isLastChunk As Boolean) As AppendChunkResult
            Dim results() As Object = Me.Invoke("AppendChunk", New Object() {Token, Path, ChunkData, Offset, BytesRead, isLastChunk})
            Return CType(results(0),AppendChunkResult)
        End Function
        
        ''' <summary>
        ''' The proxy does not track earlier chunks or order asynchronous calls. If several
        ''' AppendChunkAsync calls are started at once, nothing guarantees the order in which they
        ''' reach the server, so a caller that needs an order must wait for each completion first.
        ''' </summary>
        Public Overloads Sub AppendChunkAsync(ByVal Token As String, ByVal Path As String, ByVal ChunkData() As Byte, ByVal Offset As Long, ByVal BytesRead As Integer, ByVal isLastChunk As Boolean)
            Me.AppendChunkAsync(Token, Path, ChunkData, Offset, BytesRead, isLastChunk, Nothing)
        End Sub
        
        Public Overloads Sub AppendChunkAsync(ByVal Token As String, ByVal Path As String, ByVal ChunkData() As Byte, ByVal Offset As Long, ByVal BytesRead As Integer, ByVal isLastChunk As Boolean, ByVal userState As Object)
            If (Me.AppendChunkOperationCompleted Is Nothing) Then
                Me.AppendChunkOperationCompleted = AddressOf Me.OnAppendChunkOperationCompleted
            End If
            ' Offset, BytesRead and isLastChunk are value types and are boxed into the Object
            ' array; their serialised element names still come from the AppendChunk parameter
            ' list.
            Me.InvokeAsync("AppendChunk", New Object() {Token, Path, ChunkData, Offset, BytesRead, isLastChunk}, Me.AppendChunkOperationCompleted, userState)
        End Sub
        
        Private Sub OnAppendChunkOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppendChunkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AppendChunkCompleted(Me, New AppendChunkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Type is sent as a plain string beside Path, and its values are not checked here. The
        ''' reply is read from an element named ItemsPropertiesResult, not the default
        ''' ItemPropertiesResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemProperties", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemProperties(ByVal Token As String, ByVal Type As String, ByVal Path As String) As <System.Xml.Serialization.XmlElementAttribute("ItemsPropertiesResult")> ItemPropertiesResult
            Dim results() As Object = Me.Invoke("ItemProperties", New Object() {Token, Type, Path})
            Return CType(results(0),ItemPropertiesResult)
        End Function
        
        Public Overloads Sub ItemPropertiesAsync(ByVal Token As String, ByVal Type As String, ByVal Path As String)
            Me.ItemPropertiesAsync(Token, Type, Path, Nothing)
        End Sub
        
        Public Overloads Sub ItemPropertiesAsync(ByVal Token As String, ByVal Type As String, ByVal Path As String, ByVal userState As Object)
            If (Me.ItemPropertiesOperationCompleted Is Nothing) Then
                Me.ItemPropertiesOperationCompleted = AddressOf Me.OnItemPropertiesOperationCompleted
            End If
            ' The argument order is Token, Type, Path; swapping Type and Path in this array would
            ' send each value under the other's element name.
            Me.InvokeAsync("ItemProperties", New Object() {Token, Type, Path}, Me.ItemPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemPropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ItemPropertiesCompleted(Me, New ItemPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uses the same response element name as ItemProperties, ItemsPropertiesResult, but
        ''' deserialises it into ItemAdvPropertiesResult. On the wire the two calls differ only in
        ''' operation name and action URI.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemAdvancedProperties", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemAdvancedProperties(ByVal Token As String, ByVal Type As String, ByVal Path As String) As <System.Xml.Serialization.XmlElementAttribute("ItemsPropertiesResult")> ItemAdvPropertiesResult
            Dim results() As Object = Me.Invoke("ItemAdvancedProperties", New Object() {Token, Type, Path})
            Return CType(results(0),ItemAdvPropertiesResult)
        End Function
        
        Public Overloads Sub ItemAdvancedPropertiesAsync(ByVal Token As String, ByVal Type As String, ByVal Path As String)
            Me.ItemAdvancedPropertiesAsync(Token, Type, Path, Nothing)
        End Sub
        
        Public Overloads Sub ItemAdvancedPropertiesAsync(ByVal Token As String, ByVal Type As String, ByVal Path As String, ByVal userState As Object)
            If (Me.ItemAdvancedPropertiesOperationCompleted Is Nothing) Then
                Me.ItemAdvancedPropertiesOperationCompleted = AddressOf Me.OnItemAdvancedPropertiesOperationCompleted
            End If
            Me.InvokeAsync("ItemAdvancedProperties", New Object() {Token, Type, Path}, Me.ItemAdvancedPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemAdvancedPropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemAdvancedPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ItemAdvancedPropertiesCompleted(Me, New ItemAdvancedPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the same ItemImageResult type as ItemImage, but takes no page, size or zoom
        ''' values, so those are not chosen by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemThumbnail", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemThumbnail(ByVal Token As String, ByVal Type As String, ByVal Path As String) As ItemImageResult
            Dim results() As Object = Me.Invoke("ItemThumbnail", New Object() {Token, Type, Path})
            Return CType(results(0),ItemImageResult)
        End Function
        
        Public Overloads Sub ItemThumbnailAsync(ByVal Token As String, ByVal Type As String, ByVal Path As String)
            Me.ItemThumbnailAsync(Token, Type, Path, Nothing)
        End Sub
        
        Public Overloads Sub ItemThumbnailAsync(ByVal Token As String, ByVal Type As String, ByVal Path As String, ByVal userState As Object)
            If (Me.ItemThumbnailOperationCompleted Is Nothing) Then
                Me.ItemThumbnailOperationCompleted = AddressOf Me.OnItemThumbnailOperationCompleted
            End If
            Me.InvokeAsync("ItemThumbnail", New Object() {Token, Type, Path}, Me.ItemThumbnailOperationCompleted, userState)
        End Sub
        
        Private Sub OnItemThumbnailOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemThumbnailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ItemThumbnailCompleted(Me, New ItemThumbnailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven arguments in a fixed order: PageNumber is a Long, while height, width and zoom are
        ''' Integers. None is range-checked here, so zero or negative values are sent as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemImage", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemImage(ByVal Token As String, ByVal Type As String, ByVal Path As String, ByVal PageNumber As Long, ByVal DesiredImageHeight As Integer, ByVal DesiredImageWidth As Integer, ByVal ZoomPercent As Integer) As ItemImageResult
            ' For example, page 1 with height 600, width 800 and zoom 100 is sent as 1, 600, 800,
            ' 100. Height comes before width, so swapping them in this array would label each
            ' value with the other's element name.
            Dim results() As Object = Me.Invoke("ItemImage", New Object() {Token, Type, Path, PageNumber, DesiredImageHeight, DesiredImageWidth, ZoomPercent})
            Return CType(results(0),ItemImageResult)
        End Function
        
        Public Overloads Sub ItemImageAsync(ByVal Token As String, ByVal Type As String, ByVal Path As String, ByVal PageNumber As Long, ByVal DesiredImageHeight As Integer, ByVal DesiredImageWidth As Integer, ByVal ZoomPercent As Integer)
            Me.ItemImageAsync(Token, Type, Path, PageNumber, DesiredImageHeight, DesiredImageWidth, ZoomPercent, Nothing)
        End Sub
        
        Public Overloads Sub ItemImageAsync(ByVal Token As String, ByVal Type As String, ByVal Path As String, ByVal PageNumber As Long, ByVal DesiredImageHeight As Integer, ByVal DesiredImageWidth As Integer, ByVal ZoomPercent As Integer, ByVal userState As Object)
            If (Me.ItemImageOperationCompleted Is Nothing) Then
                Me.ItemImageOperationCompleted = AddressOf Me.OnItemImageOperationCompleted
            End If
            Me.InvokeAsync("ItemImage", New Object() {Token, Type, Path, PageNumber, DesiredImageHeight, DesiredImageWidth, ZoomPercent}, Me.ItemImageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The ItemImage and ItemThumbnail completions have separate events and callback fields,
        ''' even though both carry an ItemImageResult.
        ''' </summary>
        Private Sub OnItemImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ItemImageCompleted(Me, New ItemImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only a path, unlike RequestDocIndexing, which takes an Item array; this class
        ''' enforces no order between the two calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/IndexedItemProperties", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IndexedItemProperties(ByVal Token As String, ByVal Path As String) As IndexedItemPropertiesResult
            Dim results() As Object = Me.Invoke("IndexedItemProperties", New Object() {Token, Path})
            Return CType(results(0),IndexedItemPropertiesResult)
        End Function
        
        Public Overloads Sub IndexedItemPropertiesAsync(ByVal Token As String, ByVal Path As String)
            Me.IndexedItemPropertiesAsync(Token, Path, Nothing)
        End Sub
        
        Public Overloads Sub IndexedItemPropertiesAsync(ByVal Token As String, ByVal Path As String, ByVal userState As Object)
            If (Me.IndexedItemPropertiesOperationCompleted Is Nothing) Then
                Me.IndexedItemPropertiesOperationCompleted = AddressOf Me.OnIndexedItemPropertiesOperationCompleted
            End If
            Me.InvokeAsync("IndexedItemProperties", New Object() {Token, Path}, Me.IndexedItemPropertiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnIndexedItemPropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.IndexedItemPropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IndexedItemPropertiesCompleted(Me, New IndexedItemPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The items to index are written as Item elements, as in DeleteItems. The response is read
        ''' from DocIndexingResult instead of the default RequestDocIndexingResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/RequestDocIndexing", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RequestDocIndexing(ByVal Token As String, <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)> ByVal ItemsToIndex() As ItemToIndex) As <System.Xml.Serialization.XmlElementAttribute("DocIndexingResult")> DocIndexingResult
            Dim results() As Object = Me.Invoke("RequestDocIndexing", New Object() {Token, ItemsToIndex})
            Return CType(results(0),DocIndexingResult)
        End Function
        
        Public Overloads Sub RequestDocIndexingAsync(ByVal Token As String, ByVal ItemsToIndex() As ItemToIndex)
            Me.RequestDocIndexingAsync(Token, ItemsToIndex, Nothing)
        End Sub
        
        Public Overloads Sub RequestDocIndexingAsync(ByVal Token As String, ByVal ItemsToIndex() As ItemToIndex, ByVal userState As Object)
            If (Me.RequestDocIndexingOperationCompleted Is Nothing) Then
                Me.RequestDocIndexingOperationCompleted = AddressOf Me.OnRequestDocIndexingOperationCompleted
            End If
            Me.InvokeAsync("RequestDocIndexing", New Object() {Token, ItemsToIndex}, Me.RequestDocIndexingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Like the other handlers, this one runs through the captured synchronization context, so
        ''' a slow subscriber delays other work queued on that thread.
        ''' </summary>
        Private Sub OnRequestDocIndexingOperationCompleted(ByVal arg As Object)
            If (Not (Me.RequestDocIndexingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RequestDocIndexingCompleted(Me, New RequestDocIndexingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
