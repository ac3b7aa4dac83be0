' Wraps a SOAP web service so callers can share folders, send e-links, read file properties,
' convert images and documents, send faxes, read fax and user defaults, create free accounts and
' add comments or descriptions to items. Each operation follows the same shape. A blocking method
' calls Invoke and casts the first result. An Async pair lazily caches a completion delegate and
' calls InvokeAsync. A private handler turns the library's InvokeCompletedEventArgs into an
' operation-specific Completed event. The only state the class keeps is one cached
' SendOrPostCallback per operation and the event subscriber lists, so instances can be reused for
' many calls.
Option Strict Off
Option Explicit On


Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System
Imports System.Xml.Serialization

Namespace FAWS
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FAWAPISoap", [Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class FAWAPI
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached completion delegate per operation, created on the first Async call for that
        ''' operation and reused for every later call on this instance. The library posts it back
        ''' through the SynchronizationContext captured when the call started.
        ''' </summary>
        Private GroupShareAddOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendItemsELinkWithDefaultsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FilePropertiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertImageOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertImageStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FaxSendOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FaxGetDefaultsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUserParamOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AccountCreateFreeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AppendCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ItemDescriptionAddOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each field pairs with one private On...OperationCompleted handler below. Renaming a
        ''' field without updating both its Is Nothing check and its InvokeAsync argument would send
        ''' completions to the wrong delegate or to Nothing.
        ''' </summary>
        Private ConvertDocToPDFOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Raised once for each finished GroupShareAddAsync call, whether it succeeded, failed or
        ''' was cancelled. Subscribers must check Error and Cancelled on the event args before
        ''' reading any result.
        ''' </summary>
        Public Event GroupShareAddCompleted As GroupShareAddCompletedEventHandler
        
        ''' <summary>
        ''' Raised when a SendItemsELinkWithDefaultsAsync call ends. With no subscriber the outcome,
        ''' including any exception, is silently dropped by the handler below.
        ''' </summary>
        Public Event SendItemsELinkWithDefaultsCompleted As SendItemsELinkWithDefaultsCompletedEventHandler
        
        ''' <summary>
        ''' Starts a GroupShareAdd request without blocking. The five values are placed into the
        ''' object array in the same order as the service's parameters, because InvokeAsync maps
        ''' them by position.
        ''' </summary>
        Public Overloads Sub GroupShareAddAsync(ByVal Token As String, ByVal UserAccountWithWhomToShareFolder As String, ByVal SharedFolderName As String, ByVal SharedFolderAccessLevel As String, ByVal Notes As String, ByVal userState As Object)
            ' The delegate is built only once, so repeated calls share a single SendOrPostCallback
            ' instead of allocating a new one each time.
            If (Me.GroupShareAddOperationCompleted Is Nothing) Then
                Me.GroupShareAddOperationCompleted = AddressOf Me.OnGroupShareAddOperationCompleted
            End If
            ' The userState object travels with the request and comes back on the completion args.
            ' It is also the key CancelAsync uses to find this pending call, so a call started
            ' with Nothing cannot be cancelled on its own.
            Me.InvokeAsync("GroupShareAdd", New Object() {Token, UserAccountWithWhomToShareFolder, SharedFolderName, SharedFolderAccessLevel, Notes}, Me.GroupShareAddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured when the call started, which on a UI thread means event
        ''' subscribers can touch controls directly.
        ''' </summary>
        Private Sub OnGroupShareAddOperationCompleted(ByVal arg As Object)
            ' GroupShareAddCompletedEvent is the backing delegate Visual Basic creates for the
            ' event. Checking it first skips the cast and the allocation of the event args when
            ' nobody is listening.
            If (Not (Me.GroupShareAddCompletedEvent) Is Nothing) Then
                ' The library always passes an InvokeCompletedEventArgs here, so this cast only
                ' fails if the handler is wired to something other than InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. When Error is
                ' set, Results must not be relied on.
                RaiseEvent GroupShareAddCompleted(Me, New GroupShareAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAPAction header comes from the first argument. With Literal and Wrapped settings
        ''' the parameters are sent as child elements of a SendItemsELinkWithDefaults element in the
        ''' request namespace, using the parameter names as element names. Renaming a parameter
        ''' therefore changes what is sent over the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/SendItemsELinkWithDefaults", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendItemsELinkWithDefaults(ByVal Token As String, <System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)> ByVal ELinkItems() As ItemDetails, ByVal RecipientsEmailAddresses As String, ByVal SendEmail As String, ByVal ElinkPassWord As String) As <System.Xml.Serialization.XmlElementAttribute("SendElinkResult")> SendElinkListResult
            ' Invoke looks up the operation by this string among the class's SOAP methods, so the
            ' string must match the method name exactly. The call blocks until the reply arrives
            ' and throws on a SOAP fault or a transport error.
            Dim results() As Object = Me.Invoke("SendItemsELinkWithDefaults", New Object() {Token, ELinkItems, RecipientsEmailAddresses, SendEmail, ElinkPassWord})
            ' Invoke returns the return value at index 0, followed by any out parameters. This
            ' operation has none, so only index 0 is read.
            Return CType(results(0),SendElinkListResult)
        End Function
        
        ''' <summary>
        ''' The convenience overload simply forwards with a Nothing userState, so the behaviour is
        ''' the same as the full overload.
        ''' </summary>
        Public Overloads Sub SendItemsELinkWithDefaultsAsync(ByVal Token As String, ByVal ELinkItems() As ItemDetails, ByVal RecipientsEmailAddresses As String, ByVal SendEmail As String, ByVal ElinkPassWord As String)
            Me.SendItemsELinkWithDefaultsAsync(Token, ELinkItems, RecipientsEmailAddresses, SendEmail, ElinkPassWord, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as GroupShareAddAsync. The ELinkItems array is serialised when the request
        ''' is sent, so it should not be changed until the completion event has fired.
        ''' </summary>
        Public Overloads Sub SendItemsELinkWithDefaultsAsync(ByVal Token As String, ByVal ELinkItems() As ItemDetails, ByVal RecipientsEmailAddresses As String, ByVal SendEmail As String, ByVal ElinkPassWord As String, ByVal userState As Object)
            If (Me.SendItemsELinkWithDefaultsOperationCompleted Is Nothing) Then
                Me.SendItemsELinkWithDefaultsOperationCompleted = AddressOf Me.OnSendItemsELinkWithDefaultsOperationCompleted
            End If
            ' The argument order here must stay identical to the order in the synchronous
            ' SendItemsELinkWithDefaults call. Both are matched to the same method signature by
            ' position.
            Me.InvokeAsync("SendItemsELinkWithDefaults", New Object() {Token, ELinkItems, RecipientsEmailAddresses, SendEmail, ElinkPassWord}, Me.SendItemsELinkWithDefaultsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the untyped completion argument into the typed event args for subscribers to
        ''' SendItemsELinkWithDefaultsCompleted.
        ''' </summary>
        Private Sub OnSendItemsELinkWithDefaultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendItemsELinkWithDefaultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendItemsELinkWithDefaultsCompleted(Me, New SendItemsELinkWithDefaultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding for FileProperties. The result is read from an element
        ''' named ItemsPropertiesResult, not the default FilePropertiesResult, because of the
        ''' attribute on the return type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FileProperties", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FileProperties(ByVal Token As String, ByVal Path As String) As <System.Xml.Serialization.XmlElementAttribute("ItemsPropertiesResult")> FilePropertiesResult
            ' Only the session Token and the item Path are sent. Invoke throws rather than
            ' returning Nothing when the service answers with a fault.
            Dim results() As Object = Me.Invoke("FileProperties", New Object() {Token, Path})
            Return CType(results(0),FilePropertiesResult)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, so several such calls can be pending at once but none
        ''' can be cancelled on its own.
        ''' </summary>
        Public Overloads Sub FilePropertiesAsync(ByVal Token As String, ByVal Path As String)
            Me.FilePropertiesAsync(Token, Path, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached per instance before the request is queued. The handler must exist
        ''' before InvokeAsync can report completion.
        ''' </summary>
        Public Overloads Sub FilePropertiesAsync(ByVal Token As String, ByVal Path As String, ByVal userState As Object)
            If (Me.FilePropertiesOperationCompleted Is Nothing) Then
                Me.FilePropertiesOperationCompleted = AddressOf Me.OnFilePropertiesOperationCompleted
            End If
            ' Token and Path go in positional order to match the FileProperties signature used by
            ' the synchronous method.
            Me.InvokeAsync("FileProperties", New Object() {Token, Path}, Me.FilePropertiesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises FilePropertiesCompleted only when it has subscribers. Otherwise the reply and any
        ''' error are ignored.
        ''' </summary>
        Private Sub OnFilePropertiesOperationCompleted(ByVal arg As Object)
            If (Not (Me.FilePropertiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FilePropertiesCompleted(Me, New FilePropertiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No return-element attribute is given, so the serializer expects the default element name
        ''' derived from the method, ConvertImageResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ConvertImage", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConvertImage(ByVal Token As String, ByVal Type As String, ByVal ImageSourcePath As String, ByVal ImageDestinationPath As String, ByVal NewImageWidth As Integer, ByVal NewImageHeight As Integer, ByVal ZoomPercent As Integer, ByVal RotateDegree As Integer) As ConvertImageResult
            ' The eight values are packed in declaration order. For example, a call with width
            ' 800, height 600, zoom 100 and rotation 90 sends those four numbers as the fifth to
            ' eighth elements.
            Dim results() As Object = Me.Invoke("ConvertImage", New Object() {Token, Type, ImageSourcePath, ImageDestinationPath, NewImageWidth, NewImageHeight, ZoomPercent, RotateDegree})
            Return CType(results(0),ConvertImageResult)
        End Function
        
        ''' <summary>
        ''' Forwards all eight conversion arguments plus a Nothing userState to the full overload.
        ''' </summary>
        Public Overloads Sub ConvertImageAsync(ByVal Token As String, ByVal Type As String, ByVal ImageSourcePath As String, ByVal ImageDestinationPath As String, ByVal NewImageWidth As Integer, ByVal NewImageHeight As Integer, ByVal ZoomPercent As Integer, ByVal RotateDegree As Integer)
            Me.ConvertImageAsync(Token, Type, ImageSourcePath, ImageDestinationPath, NewImageWidth, NewImageHeight, ZoomPercent, RotateDegree, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the ConvertImage completion delegate on first use, then queues the same
        ''' eight-value request that the synchronous method sends.
        ''' </summary>
        Public Overloads Sub ConvertImageAsync(ByVal Token As String, ByVal Type As String, ByVal ImageSourcePath As String, ByVal ImageDestinationPath As String, ByVal NewImageWidth As Integer, ByVal NewImageHeight As Integer, ByVal ZoomPercent As Integer, ByVal RotateDegree As Integer, ByVal userState As Object)
            If (Me.ConvertImageOperationCompleted Is Nothing) Then
                Me.ConvertImageOperationCompleted = AddressOf Me.OnConvertImageOperationCompleted
            End If
            Me.InvokeAsync("ConvertImage", New Object() {Token, Type, ImageSourcePath, ImageDestinationPath, NewImageWidth, NewImageHeight, ZoomPercent, RotateDegree}, Me.ConvertImageOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds ConvertImageCompletedEventArgs from the library's args and raises
        ''' ConvertImageCompleted on the captured context, if anyone is listening.
        ''' </summary>
        Private Sub OnConvertImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConvertImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConvertImageCompleted(Me, New ConvertImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ConvertImageStatus takes an integer ProcessID with the Token. Its binding follows the
        ''' same wrapped literal pattern, with a default result element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ConvertImageStatus", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConvertImageStatus(ByVal Token As String, ByVal ProcessID As Integer) As ConvertImageStatusResult
            ' The ProcessID is boxed into the object array. Its position after Token must match
            ' the parameter order.
            Dim results() As Object = Me.Invoke("ConvertImageStatus", New Object() {Token, ProcessID})
            Return CType(results(0),ConvertImageStatusResult)
        End Function
        
        ''' <summary>
        ''' Forwards to the full overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ConvertImageStatusAsync(ByVal Token As String, ByVal ProcessID As Integer)
            Me.ConvertImageStatusAsync(Token, ProcessID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Polling this operation asynchronously with a distinct userState per request lets each
        ''' reply in ConvertImageStatusCompleted be matched to its request.
        ''' </summary>
        Public Overloads Sub ConvertImageStatusAsync(ByVal Token As String, ByVal ProcessID As Integer, ByVal userState As Object)
            If (Me.ConvertImageStatusOperationCompleted Is Nothing) Then
                Me.ConvertImageStatusOperationCompleted = AddressOf Me.OnConvertImageStatusOperationCompleted
            End If
            Me.InvokeAsync("ConvertImageStatus", New Object() {Token, ProcessID}, Me.ConvertImageStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertImageStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConvertImageStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConvertImageStatusCompleted(Me, New ConvertImageStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FaxSend takes 22 string parameters. The Save..., SaveSentFaxes and UseACoverPage
        ''' switches are passed as strings exactly as given, with no conversion in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FaxSend", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FaxSend(ByVal Token As String, ByVal FaxFilePaths As String, ByVal RecipientFaxNumbers As String, ByVal RecipientNames As String, ByVal RecipientCompanyName As String, ByVal RecipientEmailAddresses As String, ByVal RecipientAlternateFaxNumber As String, ByVal RecipientVoiceNumber As String, ByVal RecipientCoverSheet As String, ByVal SendersName As String, ByVal SendersVoiceNumber As String, ByVal SendersFaxNumber As String, ByVal SendersEmailAddress As String, ByVal SendersCompanyName As String, ByVal FaxSensitivityCode As String, ByVal FaxReferenceNumber As String, ByVal SaveSentFaxes As String, ByVal SaveCoverPageAsDefault As String, ByVal SaveRecipientAsDefault As String, ByVal SaveSenderAsDefault As String, ByVal UseACoverPage As String, ByVal CoverPageSubject As String) As FaxSendResult
            ' The array holds all 22 values in signature order. Swapping two adjacent strings, for
            ' example SendersVoiceNumber and SendersFaxNumber, would still compile but would send
            ' each value under the other's element name.
            Dim results() As Object = Me.Invoke("FaxSend", New Object() {Token, FaxFilePaths, RecipientFaxNumbers, RecipientNames, RecipientCompanyName, RecipientEmailAddresses, RecipientAlternateFaxNumber, RecipientVoiceNumber, RecipientCoverSheet, SendersName, SendersVoiceNumber, SendersFaxNumber, SendersEmailAddress, SendersCompanyName, FaxSensitivityCode, FaxReferenceNumber, SaveSentFaxes, SaveCoverPageAsDefault, SaveRecipientAsDefault, SaveSenderAsDefault, UseACoverPage, CoverPageSubject})
            ' The reply's first element is cast to FaxSendResult. Faults surface as exceptions
            ' from Invoke before this line runs.
            Return CType(results(0),FaxSendResult)
        End Function
        
        ''' <summary>
        ''' Forwards the 22 fax arguments unchanged and adds Nothing as the userState.
        ''' </summary>
        Public Overloads Sub FaxSendAsync(ByVal Token As String, ByVal FaxFilePaths As String, ByVal RecipientFaxNumbers As String, ByVal RecipientNames As String, ByVal RecipientCompanyName As String, ByVal RecipientEmailAddresses As String, ByVal RecipientAlternateFaxNumber As String, ByVal RecipientVoiceNumber As String, ByVal RecipientCoverSheet As String, ByVal SendersName As String, ByVal SendersVoiceNumber As String, ByVal SendersFaxNumber As String, ByVal SendersEmailAddress As String, ByVal SendersCompanyName As String, ByVal FaxSensitivityCode As String, ByVal FaxReferenceNumber As String, ByVal SaveSentFaxes As String, ByVal SaveCoverPageAsDefault As String, ByVal SaveRecipientAsDefault As String, ByVal SaveSenderAsDefault As String, ByVal UseACoverPage As String, ByVal CoverPageSubject As String)
            Me.FaxSendAsync(Token, FaxFilePaths, RecipientFaxNumbers, RecipientNames, RecipientCompanyName, RecipientEmailAddresses, RecipientAlternateFaxNumber, RecipientVoiceNumber, RecipientCoverSheet, SendersName, SendersVoiceNumber, SendersFaxNumber, SendersEmailAddress, SendersCompanyName, FaxSensitivityCode, FaxReferenceNumber, SaveSentFaxes, SaveCoverPageAsDefault, SaveRecipientAsDefault, SaveSenderAsDefault, UseACoverPage, CoverPageSubject, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same 22 parameters plus userState. Any change to the list must be made here, in the
        ''' synchronous FaxSend and in both array literals, or positions will drift apart.
        ''' </summary>
        Public Overloads Sub FaxSendAsync(ByVal Token As String, ByVal FaxFilePaths As String, ByVal RecipientFaxNumbers As String, ByVal RecipientNames As String, ByVal RecipientCompanyName As String, ByVal RecipientEmailAddresses As String, ByVal RecipientAlternateFaxNumber As String, ByVal RecipientVoiceNumber As String, ByVal RecipientCoverSheet As String, ByVal SendersName As String, ByVal SendersVoiceNumber As String, ByVal SendersFaxNumber As String, ByVal SendersEmailAddress As String, ByVal SendersCompanyName As String, ByVal FaxSensitivityCode As String, ByVal FaxReferenceNumber As String, ByVal SaveSentFaxes As String, ByVal SaveCoverPageAsDefault As String, ByVal SaveRecipientAsDefault As String, ByVal SaveSenderAsDefault As String, ByVal UseACoverPage As String, ByVal CoverPageSubject As String, ByVal userState As Object)
            If (Me.FaxSendOperationCompleted Is Nothing) Then
                Me.FaxSendOperationCompleted = AddressOf Me.OnFaxSendOperationCompleted
            End If
            ' This array literal duplicates the one in FaxSend and must be kept in the same order.
            Me.InvokeAsync("FaxSend", New Object() {Token, FaxFilePaths, RecipientFaxNumbers, RecipientNames, RecipientCompanyName, RecipientEmailAddresses, RecipientAlternateFaxNumber, RecipientVoiceNumber, RecipientCoverSheet, SendersName, SendersVoiceNumber, SendersFaxNumber, SendersEmailAddress, SendersCompanyName, FaxSensitivityCode, FaxReferenceNumber, SaveSentFaxes, SaveCoverPageAsDefault, SaveRecipientAsDefault, SaveSenderAsDefault, UseACoverPage, CoverPageSubject}, Me.FaxSendOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the finished FaxSend call in FaxSendCompletedEventArgs and raises
        ''' FaxSendCompleted. With no subscribers the outcome is discarded.
        ''' </summary>
        Private Sub OnFaxSendOperationCompleted(ByVal arg As Object)
            If (Not (Me.FaxSendCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FaxSendCompleted(Me, New FaxSendCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads fax defaults for the session Token. The response element name is set explicitly to
        ''' FaxDefaultsResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/FaxGetDefaults", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FaxGetDefaults(ByVal Token As String) As <System.Xml.Serialization.XmlElementAttribute("FaxDefaultsResult")> FaxDefaultsResult
            ' A one-element array is still needed because Invoke always takes its arguments as an
            ' object array.
            Dim results() As Object = Me.Invoke("FaxGetDefaults", New Object() {Token})
            Return CType(results(0),FaxDefaultsResult)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub FaxGetDefaultsAsync(ByVal Token As String)
            Me.FaxGetDefaultsAsync(Token, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily caches the delegate, then queues the single-Token request.
        ''' </summary>
        Public Overloads Sub FaxGetDefaultsAsync(ByVal Token As String, ByVal userState As Object)
            If (Me.FaxGetDefaultsOperationCompleted Is Nothing) Then
                Me.FaxGetDefaultsOperationCompleted = AddressOf Me.OnFaxGetDefaultsOperationCompleted
            End If
            Me.InvokeAsync("FaxGetDefaults", New Object() {Token}, Me.FaxGetDefaultsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises FaxGetDefaultsCompleted with the forwarded results, error, cancel flag and user
        ''' state.
        ''' </summary>
        Private Sub OnFaxGetDefaultsOperationCompleted(ByVal arg As Object)
            If (Not (Me.FaxGetDefaultsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FaxGetDefaultsCompleted(Me, New FaxGetDefaultsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the user's parameters for the Token, read from the UserParamResult response
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/GetUserParam", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserParam(ByVal Token As String) As <System.Xml.Serialization.XmlElementAttribute("UserParamResult")> UserParamResult
            Dim results() As Object = Me.Invoke("GetUserParam", New Object() {Token})
            Return CType(results(0),UserParamResult)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub GetUserParamAsync(ByVal Token As String)
            Me.GetUserParamAsync(Token, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily caches the delegate, then queues the GetUserParam request.
        ''' </summary>
        Public Overloads Sub GetUserParamAsync(ByVal Token As String, ByVal userState As Object)
            If (Me.GetUserParamOperationCompleted Is Nothing) Then
                Me.GetUserParamOperationCompleted = AddressOf Me.OnGetUserParamOperationCompleted
            End If
            Me.InvokeAsync("GetUserParam", New Object() {Token}, Me.GetUserParamOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion args and raises GetUserParamCompleted when subscribers exist.
        ''' </summary>
        Private Sub OnGetUserParamOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUserParamCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUserParamCompleted(Me, New GetUserParamCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other operations, this one takes an API_KEY instead of a session Token, so it
        ''' can be called before any login has produced a Token.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/AccountCreateFree", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccountCreateFree(ByVal API_KEY As String, ByVal EmailAddress As String, ByVal UserName As String, ByVal Password As String) As AccountCreateFreeResult
            ' The four values are sent as elements named API_KEY, EmailAddress, UserName and
            ' Password, in that order.
            Dim results() As Object = Me.Invoke("AccountCreateFree", New Object() {API_KEY, EmailAddress, UserName, Password})
            Return CType(results(0),AccountCreateFreeResult)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AccountCreateFreeAsync(ByVal API_KEY As String, ByVal EmailAddress As String, ByVal UserName As String, ByVal Password As String)
            Me.AccountCreateFreeAsync(API_KEY, EmailAddress, UserName, Password, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate pattern. The credentials stay in the queued request until it is sent.
        ''' </summary>
        Public Overloads Sub AccountCreateFreeAsync(ByVal API_KEY As String, ByVal EmailAddress As String, ByVal UserName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.AccountCreateFreeOperationCompleted Is Nothing) Then
                Me.AccountCreateFreeOperationCompleted = AddressOf Me.OnAccountCreateFreeOperationCompleted
            End If
            Me.InvokeAsync("AccountCreateFree", New Object() {API_KEY, EmailAddress, UserName, Password}, Me.AccountCreateFreeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AccountCreateFreeCompleted. Subscribers should check Error before reading the
        ''' result.
        ''' </summary>
        Private Sub OnAccountCreateFreeOperationCompleted(ByVal arg As Object)
            If (Not (Me.AccountCreateFreeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AccountCreateFreeCompleted(Me, New AccountCreateFreeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Appends NewComment, attributed to AppendersName, to the item at Path. The result element
        ''' uses the default name AppendCommentResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/AppendComment", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AppendComment(ByVal Token As String, ByVal Path As String, ByVal AppendersName As String, ByVal NewComment As String) As AppendCommentResult
            ' Sends Token, Path, AppendersName and NewComment in signature order.
            Dim results() As Object = Me.Invoke("AppendComment", New Object() {Token, Path, AppendersName, NewComment})
            Return CType(results(0),AppendCommentResult)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AppendCommentAsync(ByVal Token As String, ByVal Path As String, ByVal AppendersName As String, ByVal NewComment As String)
            Me.AppendCommentAsync(Token, Path, AppendersName, NewComment, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily caches the delegate, then queues the same four-value request.
        ''' </summary>
        Public Overloads Sub AppendCommentAsync(ByVal Token As String, ByVal Path As String, ByVal AppendersName As String, ByVal NewComment As String, ByVal userState As Object)
            If (Me.AppendCommentOperationCompleted Is Nothing) Then
                Me.AppendCommentOperationCompleted = AddressOf Me.OnAppendCommentOperationCompleted
            End If
            Me.InvokeAsync("AppendComment", New Object() {Token, Path, AppendersName, NewComment}, Me.AppendCommentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises AppendCommentCompleted with the forwarded completion data.
        ''' </summary>
        Private Sub OnAppendCommentOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppendCommentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AppendCommentCompleted(Me, New AppendCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets the Description text on the item at Path, identified by the session Token.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ItemDescriptionAdd", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ItemDescriptionAdd(ByVal Token As String, ByVal Path As String, ByVal Description As String) As ItemDescriptionAddResult
            ' Packs Token, Path and Description positionally for the ItemDescriptionAdd operation.
            Dim results() As Object = Me.Invoke("ItemDescriptionAdd", New Object() {Token, Path, Description})
            Return CType(results(0),ItemDescriptionAddResult)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ItemDescriptionAddAsync(ByVal Token As String, ByVal Path As String, ByVal Description As String)
            Me.ItemDescriptionAddAsync(Token, Path, Description, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily caches the delegate, then queues the three-value request.
        ''' </summary>
        Public Overloads Sub ItemDescriptionAddAsync(ByVal Token As String, ByVal Path As String, ByVal Description As String, ByVal userState As Object)
            If (Me.ItemDescriptionAddOperationCompleted Is Nothing) Then
                Me.ItemDescriptionAddOperationCompleted = AddressOf Me.OnItemDescriptionAddOperationCompleted
            End If
            Me.InvokeAsync("ItemDescriptionAdd", New Object() {Token, Path, Description}, Me.ItemDescriptionAddOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ItemDescriptionAddCompleted when subscribers exist. Otherwise the result and any
        ''' error are lost.
        ''' </summary>
        Private Sub OnItemDescriptionAddOperationCompleted(ByVal arg As Object)
            If (Not (Me.ItemDescriptionAddCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ItemDescriptionAddCompleted(Me, New ItemDescriptionAddCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Asks the service to convert the file at SourceFilePath and write the result to
        ''' DestinationFilePath. Both paths are passed as given, with no checks in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.filesanywhere.com/ConvertDocToPDF", RequestNamespace:="http://api.filesanywhere.com/", ResponseNamespace:="http://api.filesanywhere.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConvertDocToPDF(ByVal Token As String, ByVal SourceFilePath As String, ByVal DestinationFilePath As String) As ConvertDocToPDFResult
            ' Source comes before destination in the array. Reversing them would swap the two
            ' element values sent to the service.
            Dim results() As Object = Me.Invoke("ConvertDocToPDF", New Object() {Token, SourceFilePath, DestinationFilePath})
            Return CType(results(0),ConvertDocToPDFResult)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub ConvertDocToPDFAsync(ByVal Token As String, ByVal SourceFilePath As String, ByVal DestinationFilePath As String)
            Me.ConvertDocToPDFAsync(Token, SourceFilePath, DestinationFilePath, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the ConvertDocToPDF delegate on first use, then queues the request. This is the
        ''' last operation set up by this class.
        ''' </summary>
        Public Overloads Sub ConvertDocToPDFAsync(ByVal Token As String, ByVal SourceFilePath As String, ByVal DestinationFilePath As String, ByVal userState As Object)
            If (Me.ConvertDocToPDFOperationCompleted Is Nothing) Then
                Me.ConvertDocToPDFOperationCompleted = AddressOf Me.OnConvertDocToPDFOperationCompleted
            End If
            Me.InvokeAsync("ConvertDocToPDF", New Object() {Token, SourceFilePath, DestinationFilePath}, Me.ConvertDocToPDFOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Final handler, following the same pattern as the others: it casts to
        ''' InvokeCompletedEventArgs and raises ConvertDocToPDFCompleted with typed args.
        ''' </summary>
        Private Sub OnConvertDocToPDFOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConvertDocToPDFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConvertDocToPDFCompleted(Me, New ConvertDocToPDFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
