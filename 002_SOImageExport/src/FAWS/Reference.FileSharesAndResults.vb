Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FAWS
    
    Partial Public Class FAWAPI
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Delegate passed to InvokeAsync for FileShareItemImage. It stays Nothing until the first
        ''' asynchronous call of that operation, and from then on one instance serves every call
        ''' made through this proxy object.
        ''' </summary>
        Private FileShareItemImageOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Plays the same role for FileShareIndexedItemProperties. It is filled on the first
        ''' asynchronous call and kept for the life of this proxy object, so the completion method
        ''' it points to handles every result of that operation.
        ''' </summary>
        Private FileShareIndexedItemPropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion delegate for FileShareRequestDocIndexing. Each operation keeps its own field
        ''' so that a completion is routed to the event of the operation that started it, never to
        ''' another operation's event.
        ''' </summary>
        Private FileShareRequestDocIndexingOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The SOAP action and both namespaces must match the service's binding exactly. With
        ''' Literal use and Wrapped style, each parameter is sent as a child element named after
        ''' that parameter, so renaming a parameter changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FileShareItemImage", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileShareItemImage(ByVal FSToken As String, ByVal Type As String, ByVal Path As String, ByVal PageNumber As Long, ByVal DesiredImageHeight As Integer, ByVal DesiredImageWidth As Integer, ByVal ZoomPercent As Integer) As <System.Xml.Serialization.XmlElementAttribute("ItemImageResult")> FileShareItemImageResult
            ' The array's order must follow the parameter list, because the serializer binds
            ' values by position. A SOAP fault from the server surfaces here as an exception, not
            ' as a result object.
            Dim results() As Object = Me.Invoke("FileShareItemImage", New Object() {FSToken, Type, Path, PageNumber, DesiredImageHeight, DesiredImageWidth, ZoomPercent})
            ' Element 0 holds the return value. This method has no out parameters, so the array
            ' holds nothing else.
            Return CType(results(0),FileShareItemImageResult)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so CancelAsync has no state value to match this call
        ''' against.
        ''' </summary>
        Public Overloads Sub FileShareItemImageAsync(ByVal FSToken As String, ByVal Type As String, ByVal Path As String, ByVal PageNumber As Long, ByVal DesiredImageHeight As Integer, ByVal DesiredImageWidth As Integer, ByVal ZoomPercent As Integer)
            ' Every call made through this overload shares the same Nothing state. When several
            ' run at once, a handler cannot tell their completions apart by UserState and has to
            ' rely on the returned result itself.
            Me.FileShareItemImageAsync(FSToken, Type, Path, PageNumber, DesiredImageHeight, DesiredImageWidth, ZoomPercent, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is queued and hands nothing back. The outcome arrives
        ''' only through the FileShareItemImageCompleted event, where userState comes back unchanged
        ''' so a handler can pair each completion with its request.
        ''' </summary>
        Public Overloads Sub FileShareItemImageAsync(ByVal FSToken As String, ByVal Type As String, ByVal Path As String, ByVal PageNumber As Long, ByVal DesiredImageHeight As Integer, ByVal DesiredImageWidth As Integer, ByVal ZoomPercent As Integer, ByVal userState As Object)
            ' The callback delegate is built on first use and then reused by every later
            ' asynchronous call of this operation.
            If (Me.FileShareItemImageOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance. Completions therefore always run
                ' on the same proxy object that started the call and reach that object's event
                ' subscribers.
                Me.FileShareItemImageOperationCompleted = AddressOf Me.OnFileShareItemImageOperationCompleted
            End If
            ' userState is the key CancelAsync uses to find this call. Completion is posted back
            ' through the synchronization context current when the call starts, so a call begun on
            ' a Windows Forms UI thread completes on that thread.
            Me.InvokeAsync("FileShareItemImage", New Object() {FSToken, Type, Path, PageNumber, DesiredImageHeight, DesiredImageWidth, ZoomPercent}, Me.FileShareItemImageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call ends, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnFileShareItemImageOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the outcome is dropped, including any error, and nothing
            ' reports it.
            If (Not (Me.FileShareItemImageCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this cast
                ' is sound for callbacks it starts.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with the results, so handlers must check them before
                ' reading any result.
                RaiseEvent FileShareItemImageCompleted(Me, New FileShareItemImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding rules as FileShareItemImage: parameter names are element names on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FileShareIndexedItemProperties", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileShareIndexedItemProperties(ByVal FSToken As String, ByVal Path As String) As <System.Xml.Serialization.XmlElementAttribute("IndexedItemPropertiesResult")> IndexedItemPropertiesResult
            ' The order must be FSToken then Path, matching the parameter list.
            Dim results() As Object = Me.Invoke("FileShareIndexedItemProperties", New Object() {FSToken, Path})
            ' When the response lacks an IndexedItemPropertiesResult element, results(0) is
            ' Nothing and CType passes Nothing through without throwing. Callers must test for
            ' Nothing before reading any property of the result.
            Return CType(results(0),IndexedItemPropertiesResult)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be singled out for cancellation.
        ''' </summary>
        Public Overloads Sub FileShareIndexedItemPropertiesAsync(ByVal FSToken As String, ByVal Path As String)
            ' Forwards with userState Nothing, so the completion event shows Nothing in UserState,
            ' and overlapping calls started this way cannot be told apart by their state.
            Me.FileShareIndexedItemPropertiesAsync(FSToken, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' Nonblocking counterpart of FileShareIndexedItemProperties. The arguments go in the same
        ''' order as in the synchronous call, and the result is delivered only through the
        ''' FileShareIndexedItemPropertiesCompleted event.
        ''' </summary>
        Public Overloads Sub FileShareIndexedItemPropertiesAsync(ByVal FSToken As String, ByVal Path As String, ByVal userState As Object)
            ' The delegate is created once and shared by all asynchronous calls of this operation.
            If (Me.FileShareIndexedItemPropertiesOperationCompleted Is Nothing) Then
                ' Points the cached delegate at this instance's completion method. InvokeAsync
                ' below receives this field, not a new delegate for each call.
                Me.FileShareIndexedItemPropertiesOperationCompleted = AddressOf Me.OnFileShareIndexedItemPropertiesOperationCompleted
            End If
            ' Pass a distinct userState if this call may need cancelling while others are still
            ' running.
            Me.InvokeAsync("FileShareIndexedItemProperties", New Object() {FSToken, Path}, Me.FileShareIndexedItemPropertiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reached through the delegate stored in FileShareIndexedItemPropertiesOperationCompleted
        ''' after success, fault or cancellation alike. It does nothing but repackage the base class
        ''' arguments into this operation's own event arguments type.
        ''' </summary>
        Private Sub OnFileShareIndexedItemPropertiesOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, both results and errors are discarded.
            If (Not (Me.FileShareIndexedItemPropertiesCompletedEvent) Is Nothing) Then
                ' The argument arrives typed as Object because SendOrPostCallback takes Object,
                ' and the cast recovers the InvokeCompletedEventArgs that InvokeAsync supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same array that the synchronous method reads element 0 from, but
                ' after a failure or cancellation it holds no usable value. A slow handler holds
                ' up the thread it runs on, which is the UI thread for a call started there.
                RaiseEvent FileShareIndexedItemPropertiesCompleted(Me, New FileShareIndexedItemPropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The indexing request uses the same namespace and wrapped literal layout as the other two
        ''' operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FileShareRequestDocIndexing", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileShareRequestDocIndexing(ByVal FSToken As String, <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)> ByVal ItemsToIndex() As ItemToIndex) As <System.Xml.Serialization.XmlElementAttribute("DocIndexingResult")> DocIndexingResult
            ' The whole array is sent as one argument. Its order is preserved in the request.
            Dim results() As Object = Me.Invoke("FileShareRequestDocIndexing", New Object() {FSToken, ItemsToIndex})
            ' A SOAP fault makes Invoke throw before this line. Reaching it with Nothing therefore
            ' means the service replied normally but sent no DocIndexingResult element, a case the
            ' caller must handle apart from ErrorMessage.
            Return CType(results(0),DocIndexingResult)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be singled out for cancellation.
        ''' </summary>
        Public Overloads Sub FileShareRequestDocIndexingAsync(ByVal FSToken As String, ByVal ItemsToIndex() As ItemToIndex)
            ' Keep the array and its entries unchanged until the completion event. The argument
            ' array built in the overload holds this same reference, and no copy is made here.
            Me.FileShareRequestDocIndexingAsync(FSToken, ItemsToIndex, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload and the synchronous FileShareRequestDocIndexing both send FSToken, then
        ''' ItemsToIndex. The XmlArrayItem on the synchronous method sets IsNullable to false, and
        ''' it governs this call too, so Nothing entries are left out: an array of three with one
        ''' Nothing sends two Item elements.
        ''' </summary>
        Public Overloads Sub FileShareRequestDocIndexingAsync(ByVal FSToken As String, ByVal ItemsToIndex() As ItemToIndex, ByVal userState As Object)
            ' The delegate is built lazily and reused for every later call.
            If (Me.FileShareRequestDocIndexingOperationCompleted Is Nothing) Then
                ' Bound once. The same delegate instance also serves calls started through the
                ' two-argument overload, because that overload forwards here.
                Me.FileShareRequestDocIndexingOperationCompleted = AddressOf Me.OnFileShareRequestDocIndexingOperationCompleted
            End If
            ' The userState given here identifies the call for CancelAsync.
            Me.InvokeAsync("FileShareRequestDocIndexing", New Object() {FSToken, ItemsToIndex}, Me.FileShareRequestDocIndexingOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the outcome of the indexing request. Unlike the synchronous path, a fault does
        ''' not throw here but travels in invokeArgs.Error, so a handler that ignores Error treats a
        ''' failed request as finished.
        ''' </summary>
        Private Sub OnFileShareRequestDocIndexingOperationCompleted(ByVal arg As Object)
            ' Completion is silent unless a handler is attached.
            If (Not (Me.FileShareRequestDocIndexingCompletedEvent) Is Nothing) Then
                ' Casts from Object back to the base class arguments. Results, Error, Cancelled
                ' and UserState are all read from this one object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is Me, the proxy, so a handler shared by several proxies can tell
                ' them apart by sender.
                RaiseEvent FileShareRequestDocIndexingCompleted(Me, New FileShareRequestDocIndexingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Makes the base class's protected CancelAsync public. It cancels the pending call started
        ''' with the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' MyBase reaches the protected base member directly. Writing CancelAsync or
            ' Me.CancelAsync here would call this Shadows method again and recurse without end. A
            ' cancelled call still reaches its completion method, which passes Cancelled on to the
            ' event.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides from the URL text alone, with no network request: it returns True only for an
        ''' absolute URL whose host is the name localhost and whose port is 1024 or above. Host
        ''' localhost with port 8080 gives True. Host localhost with no port falls back to port 80
        ''' for http and gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False before any parsing. The empty-string test compares references,
            ' not contents.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning here keeps New Uri from running, so a missing URL yields False rather
                ' than an exception.
                Return false
            End If
            ' A relative or malformed URL throws UriFormatException here instead of returning
            ' False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The host must be the name localhost; loopback IP addresses do not match.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' An explicit port of exactly 1024 passes, because the test is 1024 or higher.
                ' OrdinalIgnoreCase makes LOCALHOST and localhost match equally, despite the mixed
                ' case of the literal.
                Return true
            End If
            ' Every other absolute URL ends here. That includes localhost on a low port, such as
            ' 443, which is where an https URL without a port lands.
            Return false
        End Function
        
    End Class
    
    ''' <summary>
    ''' The XML namespace must match the service's schema, or deserialization leaves every property
    ''' unset. Serializable also allows binary serialization of this object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class LoginResult
        
        ''' <summary>
        ''' Every result type below carries this message field next to its payload. Callers should
        ''' check it before trusting the payload.
        ''' </summary>
        Private errorMessageField As String
        
        ''' <summary>
        ''' Kept exactly as received, with no trimming or validation. A response without this
        ''' element leaves it Nothing.
        ''' </summary>
        Private tokenField As String
        
        ''' <summary>
        ''' Held as plain String text in memory. Because the class is marked Serializable, binary
        ''' serialization of a LoginResult writes this value out together with the other fields.
        ''' </summary>
        Private clientEncryptedPasswordField As String
        
        ''' <summary>
        ''' The XML element is named after this property, ErrorMessage, in the class namespace.
        ''' Renaming the property renames the element the serializer looks for, and the message
        ''' would then silently stay Nothing. The same holds for every property in this file.
        ''' </summary>
        Public Property ErrorMessage() As String
            Get
                ' Getters return the stored reference as is. A String is immutable, so handing it
                ' out cannot change this object.
                Return Me.errorMessageField
            End Get
            Set
                ' The setter stores whatever it is given, Nothing included. No check is made here
                ' or in any other setter in this file.
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element names are compared case-sensitively, so the element must be spelled Token
        ''' exactly.
        ''' </summary>
        Public Property Token() As String
            Get
                Return Me.tokenField
            End Get
            Set
                Me.tokenField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Exposes the stored text as is. Reading it performs no decryption, and setting it
        ''' performs no encryption.
        ''' </summary>
        Public Property ClientEncryptedPassword() As String
            Get
                Return Me.clientEncryptedPasswordField
            End Get
            Set
                Me.clientEncryptedPasswordField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' FileShareItemImage casts its response to this type. Its three values are filled
    ''' independently, so a caller must handle ErrorMessage, FilePath and ImageStream each being
    ''' Nothing on its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class FileShareItemImageResult
        
        ''' <summary>
        ''' Nothing in this class makes this message and the image fields exclusive. All three are
        ''' filled from whatever elements the response carries.
        ''' </summary>
        Private errorMessageField As String
        
        Private filePathField As String
        
        ''' <summary>
        ''' Nothing when the response has no image element.
        ''' </summary>
        Private imageStreamField() As Byte
        
        ''' <summary>
        ''' A non-empty value here arrives inside a normal response, so Invoke did not throw for it,
        ''' and the caller has to look for it explicitly.
        ''' </summary>
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned as text only. Nothing here checks that it names a file or matches the Path
        ''' argument sent in the request.
        ''' </summary>
        Public Property FilePath() As String
            Get
                Return Me.filePathField
            End Get
            Set
                Me.filePathField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The image arrives as base64 text and is decoded into bytes during deserialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property ImageStream() As Byte()
            Get
                ' Returns the stored array itself, not a copy, so a caller that changes its bytes
                ' changes this result as well.
                Return Me.imageStreamField
            End Get
            Set
                ' Keeps a reference to the caller's array, so later changes to that array show up
                ' here.
                Me.imageStreamField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One entry of FileShareItemResult.FileShareItems. Every field is text, so identifiers are
    ''' compared as strings: a FileID of 007 and one of 7 are different values here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class FileShareItem
        
        Private typeField As String
        
        Private nameField As String
        
        ''' <summary>
        ''' This is a string, not a number. Parse it before any numeric use.
        ''' </summary>
        Private sizeField As String
        
        ''' <summary>
        ''' The date is kept as raw text. Its format is set by the service, so parse it before
        ''' comparing.
        ''' </summary>
        Private dateLastModifiedField As String
        
        Private pathField As String
        
        Private fileIDField As String
        
        Private commentsField As String
        
        Private commentsDateField As String
        
        ''' <summary>
        ''' Type is free text, and this class does not restrict it to any set of item kinds.
        ''' </summary>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the text as received, with no trimming, or Nothing when the element is absent.
        ''' </summary>
        Public Property Size() As String
            Get
                Return Me.sizeField
            End Get
            Set
                Me.sizeField = value
            End Set
        End Property
        
        Public Property DateLastModified() As String
            Get
                Return Me.dateLastModifiedField
            End Get
            Set
                Me.dateLastModifiedField = value
            End Set
        End Property
        
        Public Property Path() As String
            Get
                Return Me.pathField
            End Get
            Set
                Me.pathField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Treated as opaque text. Any numeric meaning belongs to the service, not to this class.
        ''' </summary>
        Public Property FileID() As String
            Get
                Return Me.fileIDField
            End Get
            Set
                Me.fileIDField = value
            End Set
        End Property
        
        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text with no date parsing here. A missing element leaves Nothing rather than a default
        ''' date.
        ''' </summary>
        Public Property CommentsDate() As String
            Get
                Return Me.commentsDateField
            End Get
            Set
                Me.commentsDateField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The list arrives as a FileShareItems element wrapping one FileShareItem element per entry.
    ''' That is the serializer's default for an array property with no XmlArray attributes, and
    ''' those names must match the response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class FileShareItemResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' An empty list and a missing list are distinct cases: the first gives an array of length
        ''' zero, the second gives Nothing.
        ''' </summary>
        Private fileShareItemsField() As FileShareItem
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property FileShareItems() As FileShareItem()
            Get
                ' Returns the array held by this object, so changing an element here also changes
                ' what later readers of this result see.
                Return Me.fileShareItemsField
            End Get
            Set
                Me.fileShareItemsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries share settings as text. Flags such as RequiresPassword, ViewOnly, CoverPage and
    ''' WaterMark are Strings, not Booleans, so their meaning depends on the exact text the service
    ''' sends.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class FileShareHeaderResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' A token the service returns with the share header.
        ''' </summary>
        Private fSTokenField As String
        
        ''' <summary>
        ''' Free text, with no check that it agrees with FirstName, LastName or EmailAddress.
        ''' </summary>
        Private sharedByField As String
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Private emailAddressField As String
        
        Private requiresPasswordField As String
        
        Private userViewField As String
        
        Private playOptionsField As String
        
        Private coverPageField As String
        
        Private coverTitleField As String
        
        Private coverDescriptionField As String
        
        Private waterMarkField As String
        
        Private viewOnlyField As String
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element is expected as FSToken with that capitalisation, because the name comes from
        ''' the property. The serializer ignores the private field's spelling.
        ''' </summary>
        Public Property FSToken() As String
            Get
                Return Me.fSTokenField
            End Get
            Set
                Me.fSTokenField = value
            End Set
        End Property
        
        Public Property SharedBy() As String
            Get
                Return Me.sharedByField
            End Get
            Set
                Me.sharedByField = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored without validation. Nothing checks that it is a well-formed address.
        ''' </summary>
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String, not a Boolean. CBool converts True or False text but throws
        ''' InvalidCastException for text such as yes, so test the text explicitly.
        ''' </summary>
        Public Property RequiresPassword() As String
            Get
                Return Me.requiresPasswordField
            End Get
            Set
                Me.requiresPasswordField = value
            End Set
        End Property
        
        Public Property UserView() As String
            Get
                Return Me.userViewField
            End Get
            Set
                Me.userViewField = value
            End Set
        End Property
        
        Public Property PlayOptions() As String
            Get
                Return Me.playOptionsField
            End Get
            Set
                Me.playOptionsField = value
            End Set
        End Property
        
        Public Property CoverPage() As String
            Get
                Return Me.coverPageField
            End Get
            Set
                Me.coverPageField = value
            End Set
        End Property
        
        Public Property CoverTitle() As String
            Get
                Return Me.coverTitleField
            End Get
            Set
                Me.coverTitleField = value
            End Set
        End Property
        
        Public Property CoverDescription() As String
            Get
                Return Me.coverDescriptionField
            End Get
            Set
                Me.coverDescriptionField = value
            End Set
        End Property
        
        Public Property WaterMark() As String
            Get
                Return Me.waterMarkField
            End Get
            Set
                Me.waterMarkField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The same String-flag rule as RequiresPassword applies: a missing element gives Nothing,
        ''' which is neither a true nor a false answer.
        ''' </summary>
        Public Property ViewOnly() As String
            Get
                Return Me.viewOnlyField
            End Get
            Set
                Me.viewOnlyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Element type of GroupShareGetFoldersFullControlResult.SharedToMe. Permission is free text,
    ''' so no set of allowed permissions is enforced here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class GroupShareItem
        
        Private pathField As String
        
        Private permissionField As String
        
        Public Property Path() As String
            Get
                Return Me.pathField
            End Get
            Set
                Me.pathField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Comparisons against this value must use the exact spelling and case the service sends,
        ''' unless the caller chooses to normalise it.
        ''' </summary>
        Public Property Permission() As String
            Get
                Return Me.permissionField
            End Get
            Set
                Me.permissionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' SharedToMe follows the same default array layout as FileShareItems: a SharedToMe wrapper
    ''' element holding one GroupShareItem element per entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class GroupShareGetFoldersFullControlResult
        
        Private errorMessageField As String
        
        Private sharedToMeField() As GroupShareItem
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Loops over this value must test for Nothing first, because an absent SharedToMe element
        ''' leaves the property Nothing rather than an empty array.
        ''' </summary>
        Public Property SharedToMe() As GroupShareItem()
            Get
                Return Me.sharedToMeField
            End Get
            Set
                Me.sharedToMeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' CommentList is a DataTable, which the serializer handles through the table's own XML
    ''' support, schema included. Its columns therefore come from the response, and this class fixes
    ''' none of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class ItemCommentsListResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' A DataTable reference, and CommentList hands out this table object itself, not a copy.
        ''' </summary>
        Private commentListField As System.Data.DataTable
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Readers must look up columns by name at run time and check that they exist, since this
        ''' class declares none.
        ''' </summary>
        Public Property CommentList() As System.Data.DataTable
            Get
                Return Me.commentListField
            End Get
            Set
                Me.commentListField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs ErrorMessage with one Boolean flag. A response missing the flag element leaves it
    ''' False, the value a Boolean starts with, so False alone does not show the service refused the
    ''' removal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class ItemCommentRemoveResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' A caller sees this field's initial False when the response omits the element.
        ''' </summary>
        Private commentRemovedField As Boolean
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as xs:boolean, so the service's text must be true, false, 1 or 0. Any other
        ''' text makes deserialization fail and the whole call throw.
        ''' </summary>
        Public Property CommentRemoved() As Boolean
            Get
                Return Me.commentRemovedField
            End Get
            Set
                Me.commentRemovedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as ItemCommentRemoveResult: CommentUpdated reads False both when the update did
    ''' not happen and when the element is absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class ItemCommentUpdateResult
        
        Private errorMessageField As String
        
        Private commentUpdatedField As Boolean
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property CommentUpdated() As Boolean
            Get
                Return Me.commentUpdatedField
            End Get
            Set
                Me.commentUpdatedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The same Boolean-flag pattern again, with CommentAdded as the flag. Check ErrorMessage
    ''' alongside it, because a False flag alone has two causes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class ItemCommentAddResult
        
        Private errorMessageField As String
        
        Private commentAddedField As Boolean
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property CommentAdded() As Boolean
            Get
                Return Me.commentAddedField
            End Get
            Set
                Me.commentAddedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The payload property is named Comment, so the response element it reads must also be named
    ''' Comment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class ItemDescriptionResult
        
        Private errorMessageField As String
        
        Private commentField As String
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Comment() As String
            Get
                Return Me.commentField
            End Get
            Set
                Me.commentField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ImageConverted follows the Boolean-flag pattern: it starts False and is set only when the
    ''' response carries the element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class ConvertImageToPDFResult
        
        Private errorMessageField As String
        
        Private imageConvertedField As Boolean
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ImageConverted() As Boolean
            Get
                Return Me.imageConvertedField
            End Get
            Set
                Me.imageConvertedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Status is free text with no list of allowed values in this class, so callers compare the
    ''' exact string the service sends.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class ConvertDocToPDFStatusResult
        
        Private errorMessageField As String
        
        Private statusField As String
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' RequestId is an Integer that starts at 0, so an absent element and a returned 0 look the
    ''' same here. ErrorMessage is the only other signal this class carries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class ConvertDocToPDFResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' This value is a 32-bit integer. A value outside the Integer range fails deserialization.
        ''' </summary>
        Private requestIdField As Integer
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property RequestId() As Integer
            Get
                Return Me.requestIdField
            End Get
            Set
                Me.requestIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' DescriptionAdded is a Boolean flag with the same False-by-default behaviour as the comment
    ''' results above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class ItemDescriptionAddResult
        
        Private errorMessageField As String
        
        Private descriptionAddedField As Boolean
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property DescriptionAdded() As Boolean
            Get
                Return Me.descriptionAddedField
            End Get
            Set
                Me.descriptionAddedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' CommentAppended works like CommentAdded: it stays False unless the response sets it, so read
    ''' it together with ErrorMessage.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class AppendCommentResult
        
        Private errorMessageField As String
        
        Private commentAppendedField As Boolean
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property CommentAppended() As Boolean
            Get
                Return Me.commentAppendedField
            End Get
            Set
                Me.commentAppendedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result is plain text, and any structure inside it is left to the caller to interpret.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class AccountCreateFreeResult
        
        Private errorMessageField As String
        
        Private resultField As String
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' UserParam is a single string that this class neither splits nor validates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class UserParamResult
        
        Private errorMessageField As String
        
        Private userParamField As String
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property UserParam() As String
            Get
                Return Me.userParamField
            End Get
            Set
                Me.userParamField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds many settings, all as Strings, even yes/no ones such as SaveSentFaxes, UseACoverPage
    ''' and the three Save...AsDefault settings. Each must be read as text, and a missing element
    ''' leaves Nothing for that setting alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class FaxDefaultsResult
        
        ''' <summary>
        ''' A response can set any subset of the settings below, with or without this message.
        ''' </summary>
        Private errorMessageField As String
        
        ''' <summary>
        ''' A plural name held in one string. Any separator between the numbers is set by the
        ''' service, not checked here.
        ''' </summary>
        Private recipientFaxNumbersField As String
        
        Private recipientNamesField As String
        
        Private recipientCompanyNameField As String
        
        Private recipientEmailAddressesField As String
        
        Private recipientAlternateFaxNumberField As String
        
        Private recipientVoiceNumberField As String
        
        Private recipientCoverSheetField As String
        
        Private sendersNameField As String
        
        Private sendersVoiceNumberField As String
        
        Private sendersFaxNumberField As String
        
        Private sendersEmailAddressField As String
        
        Private sendersCompanyNameField As String
        
        Private faxSensitivityCodeField As String
        
        Private faxReferenceNumberField As String
        
        Private saveSentFaxesField As String
        
        Private saveCoverPageAsDefaultField As String
        
        Private saveRecipientAsDefaultField As String
        
        Private saveSenderAsDefaultField As String
        
        Private useACoverPageField As String
        
        Private coverPageSubjectField As String
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the whole string, and splitting it into numbers is left to the caller.
        ''' </summary>
        Public Property RecipientFaxNumbers() As String
            Get
                Return Me.recipientFaxNumbersField
            End Get
            Set
                Me.recipientFaxNumbersField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plural name in a single String, as with RecipientFaxNumbers. This class does not pair
        ''' entries across RecipientNames and RecipientFaxNumbers.
        ''' </summary>
        Public Property RecipientNames() As String
            Get
                Return Me.recipientNamesField
            End Get
            Set
                Me.recipientNamesField = value
            End Set
        End Property
        
        Public Property RecipientCompanyName() As String
            Get
                Return Me.recipientCompanyNameField
            End Get
            Set
                Me.recipientCompanyNameField = value
            End Set
        End Property
        
        Public Property RecipientEmailAddresses() As String
            Get
                Return Me.recipientEmailAddressesField
            End Get
            Set
                Me.recipientEmailAddressesField = value
            End Set
        End Property
        
        Public Property RecipientAlternateFaxNumber() As String
            Get
                Return Me.recipientAlternateFaxNumberField
            End Get
            Set
                Me.recipientAlternateFaxNumberField = value
            End Set
        End Property
        
        Public Property RecipientVoiceNumber() As String
            Get
                Return Me.recipientVoiceNumberField
            End Get
            Set
                Me.recipientVoiceNumberField = value
            End Set
        End Property
        
        Public Property RecipientCoverSheet() As String
            Get
                Return Me.recipientCoverSheetField
            End Get
            Set
                Me.recipientCoverSheetField = value
            End Set
        End Property
        
        Public Property SendersName() As String
            Get
                Return Me.sendersNameField
            End Get
            Set
                Me.sendersNameField = value
            End Set
        End Property
        
        Public Property SendersVoiceNumber() As String
            Get
                Return Me.sendersVoiceNumberField
            End Get
            Set
                Me.sendersVoiceNumberField = value
            End Set
        End Property
        
        Public Property SendersFaxNumber() As String
            Get
                Return Me.sendersFaxNumberField
            End Get
            Set
                Me.sendersFaxNumberField = value
            End Set
        End Property
        
        Public Property SendersEmailAddress() As String
            Get
                Return Me.sendersEmailAddressField
            End Get
            Set
                Me.sendersEmailAddressField = value
            End Set
        End Property
        
        Public Property SendersCompanyName() As String
            Get
                Return Me.sendersCompanyNameField
            End Get
            Set
                Me.sendersCompanyNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A code held as text, with no list of valid codes defined in this class.
        ''' </summary>
        Public Property FaxSensitivityCode() As String
            Get
                Return Me.faxSensitivityCodeField
            End Get
            Set
                Me.faxSensitivityCodeField = value
            End Set
        End Property
        
        Public Property FaxReferenceNumber() As String
            Get
                Return Me.faxReferenceNumberField
            End Get
            Set
                Me.faxReferenceNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String, not a Boolean, so CBool on text other than True, False or a number throws.
        ''' Compare the text instead.
        ''' </summary>
        Public Property SaveSentFaxes() As String
            Get
                Return Me.saveSentFaxesField
            End Get
            Set
                Me.saveSentFaxesField = value
            End Set
        End Property
        
        Public Property SaveCoverPageAsDefault() As String
            Get
                Return Me.saveCoverPageAsDefaultField
            End Get
            Set
                Me.saveCoverPageAsDefaultField = value
            End Set
        End Property
        
        Public Property SaveRecipientAsDefault() As String
            Get
                Return Me.saveRecipientAsDefaultField
            End Get
            Set
                Me.saveRecipientAsDefaultField = value
            End Set
        End Property
        
        Public Property SaveSenderAsDefault() As String
            Get
                Return Me.saveSenderAsDefaultField
            End Get
            Set
                Me.saveSenderAsDefaultField = value
            End Set
        End Property
        
        Public Property UseACoverPage() As String
            Get
                Return Me.useACoverPageField
            End Get
            Set
                Me.useACoverPageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text, with no length limit applied here.
        ''' </summary>
        Public Property CoverPageSubject() As String
            Get
                Return Me.coverPageSubjectField
            End Get
            Set
                Me.coverPageSubjectField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ProcessID is text, so it is stored and passed back exactly as received, with no numeric
    ''' parsing that could fail or drop leading zeros.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Public Class FaxSendResult
        
        ''' <summary>
        ''' A fault in the call itself surfaces as an exception from Invoke. Any message text that
        ''' arrives inside a normal response lands in this field.
        ''' </summary>
        Private errorMessageField As String
        
        Private processIDField As String
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ProcessID() As String
            Get
                Return Me.processIDField
            End Get
            Set
                Me.processIDField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ListItemsResult
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ListUserVolumesResult
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class LogoutResult
    End Class
    
End Namespace
