Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FAWS
    
    ''' <summary>
    ''' Each delegate here is the completion signature for one service operation; the handler gets
    ''' the sender and an args object whose Result holds that operation's reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub AccountCreateFreeCompletedEventHandler(ByVal sender As Object, ByVal e As AccountCreateFreeCompletedEventArgs)
    
    ''' <summary>
    ''' AccountLogin and Login (below) are separate operations with separate handlers, so a
    ''' subscriber to one is not told when the other finishes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub AccountLoginCompletedEventHandler(ByVal sender As Object, ByVal e As AccountLoginCompletedEventArgs)
    
    ''' <summary>
    ''' AppendChunk and AppendChunkGZip complete through different handlers, so code that uploads
    ''' both ways must subscribe to both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub AppendChunkCompletedEventHandler(ByVal sender As Object, ByVal e As AppendChunkCompletedEventArgs)
    
    ''' <summary>
    ''' GZip uploads complete with AppendChunkGZipCompletedEventArgs, whose Result has the same
    ''' AppendChunkResult type as the plain AppendChunk reply. Once each handler has read e.Result,
    ''' one routine can process the outcome of either upload path.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub AppendChunkGZipCompletedEventHandler(ByVal sender As Object, ByVal e As AppendChunkGZipCompletedEventArgs)
    
    ''' <summary>
    ''' AppendComment and FileShareAppendComment use different handlers even though both args types
    ''' expose the same AppendCommentResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub AppendCommentCompletedEventHandler(ByVal sender As Object, ByVal e As AppendCommentCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this type receives ClientGetAddInVersionCompletedEventArgs. Reading e.Result
    ''' there yields a ClientGetAddInVersionResult, or throws if the call failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ClientGetAddInVersionCompletedEventHandler(ByVal sender As Object, ByVal e As ClientGetAddInVersionCompletedEventArgs)
    
    ''' <summary>
    ''' Delegates are multicast: when several handlers are attached to an event of this type, they
    ''' run in the order they were added. If one of them throws, the handlers after it do not run.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ClientGetUploadPathCompletedEventHandler(ByVal sender As Object, ByVal e As ClientGetUploadPathCompletedEventArgs)
    
    ''' <summary>
    ''' A conversion request and its status query each have their own completion event; finishing
    ''' one does not raise the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ConvertDocToPDFCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertDocToPDFCompletedEventArgs)
    
    ''' <summary>
    ''' The sender parameter is typed Object, so a handler that needs the object that raised this
    ''' event must cast it. The status itself comes only through e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ConvertDocToPDFStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertDocToPDFStatusCompletedEventArgs)
    
    ''' <summary>
    ''' ConvertImage completes with a ConvertImageResult. The image-to-PDF and image-status
    ''' operations use other args and result types, so a handler written for this delegate does not
    ''' match theirs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ConvertImageCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertImageCompletedEventArgs)
    
    ''' <summary>
    ''' Image conversion status completes separately from ConvertImage and ConvertImageToPDF.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ConvertImageStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertImageStatusCompletedEventArgs)
    
    ''' <summary>
    ''' A method whose e parameter is ConvertImageCompletedEventArgs cannot be attached here,
    ''' because the two args classes are unrelated. Visual Basic's relaxed delegate conversion does
    ''' allow a method taking AsyncCompletedEventArgs to serve both, but that method loses typed
    ''' access to Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ConvertImageToPDFCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertImageToPDFCompletedEventArgs)
    
    ''' <summary>
    ''' CopyItems reports through CopyItemsCompletedEventArgs. e.UserState returns the userState
    ''' object the args were built with, which lets a handler tell overlapping copy requests apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub CopyItemsCompletedEventHandler(ByVal sender As Object, ByVal e As CopyItemsCompletedEventArgs)
    
    ''' <summary>
    ''' In a CreateFolder handler, e.Error can be read without throwing and holds the failure of the
    ''' call. e.Result throws in that case instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub CreateFolderCompletedEventHandler(ByVal sender As Object, ByVal e As CreateFolderCompletedEventArgs)
    
    ''' <summary>
    ''' CutItems completes with a CutItemsResult. Paste has its own handler type and its own
    ''' PasteResult, so the two operations are never reported through one delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub CutItemsCompletedEventHandler(ByVal sender As Object, ByVal e As CutItemsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that catches the exception thrown by e.Result gets a TargetInvocationException for
    ''' a failed DeleteItems call. The original failure is that exception's InnerException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub DeleteItemsCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteItemsCompletedEventArgs)
    
    ''' <summary>
    ''' DownloadFile, FileShareDownloadFiles and ViewFile all deliver a DownloadFileResult, but each
    ''' has its own delegate. This one accepts only DownloadFileCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub DownloadFileCompletedEventHandler(ByVal sender As Object, ByVal e As DownloadFileCompletedEventArgs)
    
    ''' <summary>
    ''' FaxGetDefaults replies with a FaxDefaultsResult. That type's name leaves out the Get of the
    ''' operation name, so look for it under that name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FaxGetDefaultsCompletedEventHandler(ByVal sender As Object, ByVal e As FaxGetDefaultsCompletedEventArgs)
    
    ''' <summary>
    ''' Completion signature for FaxSend. e.Result is a FaxSendResult, a type of its own that no
    ''' other operation in this namespace returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FaxSendCompletedEventHandler(ByVal sender As Object, ByVal e As FaxSendCompletedEventArgs)
    
    ''' <summary>
    ''' FileProperties completes with a FilePropertiesResult. ItemProperties, ItemAdvancedProperties
    ''' and IndexedItemProperties each have their own delegate and result type, so handlers for them
    ''' do not overlap.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FilePropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As FilePropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' This args type and AppendCommentCompletedEventArgs are unrelated classes. A routine shared
    ''' by both must therefore take the AppendCommentResult itself, after each handler has read its
    ''' own e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FileShareAppendCommentCompletedEventHandler(ByVal sender As Object, ByVal e As FileShareAppendCommentCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers of this type and of DownloadFileCompletedEventHandler are not interchangeable even
    ''' though their Result types match, because the type of the e parameter differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FileShareDownloadFilesCompletedEventHandler(ByVal sender As Object, ByVal e As FileShareDownloadFilesCompletedEventArgs)
    
    ''' <summary>
    ''' Each FileShare-prefixed operation here has its own delegate of this shape. Attaching a
    ''' handler to this one leaves the other FileShare operations unobserved.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FileShareGetHeaderInfoCompletedEventHandler(ByVal sender As Object, ByVal e As FileShareGetHeaderInfoCompletedEventArgs)
    
    ''' <summary>
    ''' FileShareGetItems replies with a FileShareItemResult, while ListItems replies with a
    ''' ListItemsResult. Item listings from the two operations therefore arrive as different types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FileShareGetItemsCompletedEventHandler(ByVal sender As Object, ByVal e As FileShareGetItemsCompletedEventArgs)
    
    ''' <summary>
    ''' FileShareIndexedItemProperties and IndexedItemProperties both reply with an
    ''' IndexedItemPropertiesResult. Each still needs its own handler, since their args classes
    ''' differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FileShareIndexedItemPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As FileShareIndexedItemPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' FileShareItemImage and FileShareItemThumbnail have separate handlers but both args carry a
    ''' FileShareItemImageResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FileShareItemImageCompletedEventHandler(ByVal sender As Object, ByVal e As FileShareItemImageCompletedEventArgs)
    
    ''' <summary>
    ''' The thumbnail and full-image replies share one result type. A handler that feeds both into
    ''' one display routine can tell them apart by which delegate ran, or by e.UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FileShareItemThumbnailCompletedEventHandler(ByVal sender As Object, ByVal e As FileShareItemThumbnailCompletedEventArgs)
    
    ''' <summary>
    ''' FileShareRequestDocIndexing and RequestDocIndexing both reply with a DocIndexingResult, each
    ''' through its own delegate and args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FileShareRequestDocIndexingCompletedEventHandler(ByVal sender As Object, ByVal e As FileShareRequestDocIndexingCompletedEventArgs)
    
    ''' <summary>
    ''' GetClientAppInfo replies with a GetClientAppInfoResult, whose name keeps the Get prefix, as
    ''' GetDropBoxDefaultsResult and GetELinkDefaultsResult do. GetUserParam's result type drops it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetClientAppInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientAppInfoCompletedEventArgs)
    
    ''' <summary>
    ''' GetDropBoxDefaults completes with a GetDropBoxDefaultsResult. That type is distinct from the
    ''' SendElinkResult returned by SendDropboxLink and SendItemsELink.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetDropBoxDefaultsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDropBoxDefaultsCompletedEventArgs)
    
    ''' <summary>
    ''' GetELinkDefaults returns a GetELinkDefaultsResult. SendItemsELinkWithDefaults completes
    ''' separately, through its own delegate, with a SendElinkListResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetELinkDefaultsCompletedEventHandler(ByVal sender As Object, ByVal e As GetELinkDefaultsCompletedEventArgs)
    
    ''' <summary>
    ''' GetUserParam completes with a UserParamResult, a name without the Get prefix of the
    ''' operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetUserParamCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserParamCompletedEventArgs)
    
    ''' <summary>
    ''' GroupShareAdd and GroupShareGetFoldersFullControl each have their own delegate and result
    ''' type, so one handler cannot be attached to both without losing typed access to Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GroupShareAddCompletedEventHandler(ByVal sender As Object, ByVal e As GroupShareAddCompletedEventArgs)
    
    ''' <summary>
    ''' An exception thrown inside a handler of this type propagates to the code that invoked the
    ''' delegate. Nothing in the args class catches it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GroupShareGetFoldersFullControlCompletedEventHandler(ByVal sender As Object, ByVal e As GroupShareGetFoldersFullControlCompletedEventArgs)
    
    ''' <summary>
    ''' IndexedItemProperties completes with IndexedItemPropertiesCompletedEventArgs. The same
    ''' Result type also comes from the FileShare-prefixed variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub IndexedItemPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As IndexedItemPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' ItemAdvancedProperties replies with an ItemAdvPropertiesResult, whose name is shortened from
    ''' the operation name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemAdvancedPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As ItemAdvancedPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' ItemCommentAdd is one of four comment operations, alongside update, remove and list. Each
    ''' has its own delegate, so a subscriber to this one hears only about additions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemCommentAddCompletedEventHandler(ByVal sender As Object, ByVal e As ItemCommentAddCompletedEventArgs)
    
    ''' <summary>
    ''' ItemCommentRemove completes with an ItemCommentRemoveResult, a type separate from the add
    ''' and update results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemCommentRemoveCompletedEventHandler(ByVal sender As Object, ByVal e As ItemCommentRemoveCompletedEventArgs)
    
    ''' <summary>
    ''' ItemCommentUpdate completes with an ItemCommentUpdateResult. A handler must read e.Result to
    ''' learn how the update ended, after checking e.Error and e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemCommentUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As ItemCommentUpdateCompletedEventArgs)
    
    ''' <summary>
    ''' ItemCommentsList, with Comments in the plural, completes with an ItemCommentsListResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemCommentsListCompletedEventHandler(ByVal sender As Object, ByVal e As ItemCommentsListCompletedEventArgs)
    
    ''' <summary>
    ''' ItemDescriptionAdd completes with an ItemDescriptionAddResult. Reading a description goes
    ''' through ItemDescriptionCompletedEventHandler instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemDescriptionAddCompletedEventHandler(ByVal sender As Object, ByVal e As ItemDescriptionAddCompletedEventArgs)
    
    ''' <summary>
    ''' ItemDescription completes with an ItemDescriptionResult. A handler written for the Add
    ''' variant's args cannot be attached here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemDescriptionCompletedEventHandler(ByVal sender As Object, ByVal e As ItemDescriptionCompletedEventArgs)
    
    ''' <summary>
    ''' ItemImage and ItemThumbnail both reply with an ItemImageResult, through separate delegates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemImageCompletedEventHandler(ByVal sender As Object, ByVal e As ItemImageCompletedEventArgs)
    
    ''' <summary>
    ''' ItemProperties completes with an ItemPropertiesResult, separate from the advanced, indexed
    ''' and file property results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemPropertiesCompletedEventHandler(ByVal sender As Object, ByVal e As ItemPropertiesCompletedEventArgs)
    
    ''' <summary>
    ''' ItemThumbnail's Result is typed ItemImageResult, the same as the full ItemImage reply, so
    ''' the result's type alone does not identify which one arrived.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ItemThumbnailCompletedEventHandler(ByVal sender As Object, ByVal e As ItemThumbnailCompletedEventArgs)
    
    ''' <summary>
    ''' ListItems completes with a ListItemsResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ListItemsCompletedEventHandler(ByVal sender As Object, ByVal e As ListItemsCompletedEventArgs)
    
    ''' <summary>
    ''' ListUserVolumes completes with a ListUserVolumesResult. The sender parameter is typed Object
    ''' and is passed through unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ListUserVolumesCompletedEventHandler(ByVal sender As Object, ByVal e As ListUserVolumesCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers should check e.Error and e.Cancelled before reading e.Result, which throws in
    ''' either case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)
    
    ''' <summary>
    ''' Logout completes with a LogoutResult, whereas both Login and AccountLogin complete with a
    ''' LoginResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub LogoutCompletedEventHandler(ByVal sender As Object, ByVal e As LogoutCompletedEventArgs)
    
    ''' <summary>
    ''' Paste completes with a PasteResult, separate from the results of CutItems and CopyItems.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PasteCompletedEventHandler(ByVal sender As Object, ByVal e As PasteCompletedEventArgs)
    
    ''' <summary>
    ''' RenameItem completes with a RenameItemResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub RenameItemCompletedEventHandler(ByVal sender As Object, ByVal e As RenameItemCompletedEventArgs)
    
    ''' <summary>
    ''' RequestDocIndexing replies with the same DocIndexingResult as its FileShare-prefixed
    ''' counterpart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub RequestDocIndexingCompletedEventHandler(ByVal sender As Object, ByVal e As RequestDocIndexingCompletedEventArgs)
    
    ''' <summary>
    ''' SendDropboxLink replies with a SendElinkResult, the same type as SendItemsELink, so the
    ''' result's type does not show which send produced it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub SendDropboxLinkCompletedEventHandler(ByVal sender As Object, ByVal e As SendDropboxLinkCompletedEventArgs)
    
    ''' <summary>
    ''' SendItemsELink completes with a single SendElinkResult, unlike the WithDefaults variant
    ''' below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub SendItemsELinkCompletedEventHandler(ByVal sender As Object, ByVal e As SendItemsELinkCompletedEventArgs)
    
    ''' <summary>
    ''' SendItemsELinkWithDefaults completes with a SendElinkListResult rather than the
    ''' SendElinkResult of the other two link sends.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub SendItemsELinkWithDefaultsCompletedEventHandler(ByVal sender As Object, ByVal e As SendItemsELinkWithDefaultsCompletedEventArgs)
    
    ''' <summary>
    ''' UploadFile completes with an UploadFileResult. Chunked uploads report through
    ''' AppendChunkResult instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UploadFileCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileCompletedEventArgs)
    
    ''' <summary>
    ''' UserAdd completes with a UserAddResult. AccountCreateFree completes through its own
    ''' delegate, with an AccountCreateFreeResult.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UserAddCompletedEventHandler(ByVal sender As Object, ByVal e As UserAddCompletedEventArgs)
    
    ''' <summary>
    ''' ViewFile replies with a DownloadFileResult, the same type as the two download operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ViewFileCompletedEventHandler(ByVal sender As Object, ByVal e As ViewFileCompletedEventArgs)
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class AppendCommentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply values for the call; element 0 is the operation's return value and is read
        ''' only through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only this assembly can build these args. The array is stored by reference,
        ''' not copied, so later changes to it show through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' AsyncCompletedEventArgs keeps these three values and exposes them as Error,
            ' Cancelled and UserState. Result depends on the first two.
            MyBase.New(exception, cancelled, userState)
            ' This is the only write to results in this class, so Result always reads the array
            ' given at construction.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws rather than returning Nothing when the call failed or was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As AppendCommentResult
            Get
                ' If Error is set this throws a TargetInvocationException wrapping it; otherwise,
                ' if Cancelled is set, it throws InvalidOperationException. Both checks run before
                ' results is touched.
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException if element 0 is of another type; a Nothing
                ' element comes back as Nothing. A Nothing or empty array fails here instead.
                Return CType(Me.results(0),AppendCommentResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemDescriptionAddCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other args classes: only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Takes the four arguments in the same order as every args constructor here: reply values,
        ''' failure, cancel flag, caller state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' After this call, Error and Cancelled cannot change, because the base class exposes
            ' them read-only. Apart from the contents of results, Result's outcome is fixed here.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading this on a failed or cancelled call throws, so test Error and Cancelled first.
        ''' </summary>
        Public ReadOnly Property Result() As ItemDescriptionAddResult
            Get
                ' Worked case: with Error = Nothing, Cancelled = False and results = {r}, the
                ' check passes and r is cast and returned. With Error = Nothing and Cancelled =
                ' True, it throws InvalidOperationException and results is never indexed.
                Me.RaiseExceptionIfNecessary
                ' An empty results array raises IndexOutOfRangeException here rather than
                ' returning Nothing.
                Return CType(Me.results(0),ItemDescriptionAddResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ConvertDocToPDFCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the reply to the conversion request, not to its status query; that reply arrives
        ''' in ConvertDocToPDFStatusCompletedEventArgs.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' userState goes to the base unchanged and is never read by this class. A handler gets it
        ''' back from e.UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The value is cast from element 0 each time it is read; nothing is cached.
        ''' </summary>
        Public ReadOnly Property Result() As ConvertDocToPDFResult
            Get
                ' If an exception and Cancelled = True were both given, the exception wins,
                ' because Error is checked first. The handler then sees a
                ' TargetInvocationException whose InnerException is that exception.
                Me.RaiseExceptionIfNecessary
                ' The cast targets ConvertDocToPDFResult. With Option Strict Off the conversion
                ' happens at run time, so an element of an unrelated type fails here with
                ' InvalidCastException.
                Return CType(Me.results(0),ConvertDocToPDFResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ConvertDocToPDFStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the status query's reply values. Result needs only a one-element array {s}.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, like every constructor here, so handlers receive these args but cannot create
        ''' them from another assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Cancelled is stored here and later makes Result throw InvalidOperationException when
            ' Error is Nothing.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Status replies come back as ConvertDocToPDFStatusResult, a different type from the
        ''' request's ConvertDocToPDFResult.
        ''' </summary>
        Public ReadOnly Property Result() As ConvertDocToPDFStatusResult
            Get
                ' Must run before the cast so a failed call surfaces its own error rather than a
                ' cast or index error.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast on each read. A two-element array {s, x} returns s, and x is
                ' never looked at.
                Return CType(Me.results(0),ConvertDocToPDFStatusResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ConvertImageToPDFCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the image-to-PDF reply. Only this class's constructor assigns it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same argument shape as the other constructors. Nothing here checks that results has at
        ''' least one element.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as given. If it is Nothing, Result fails with
            ' NullReferenceException once the exception check has passed.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Image-to-PDF replies use their own result type, separate from the document conversion
        ''' results.
        ''' </summary>
        Public ReadOnly Property Result() As ConvertImageToPDFResult
            Get
                ' When Error is set, the exception thrown here wraps it. A handler wanting the
                ' original failure should read e.Error directly, or InnerException.
                Me.RaiseExceptionIfNecessary
                ' The cast to ConvertImageToPDFResult is the last step. Any exception it raises
                ' reaches whoever read Result, not this class.
                Return CType(Me.results(0),ConvertImageToPDFResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemDescriptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the description read. Index 0 is its return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. The four arguments go straight into the base class and the field,
        ''' with no checks.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array, so this args object and its creator share the same
            ' elements.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' ItemDescription and ItemDescriptionAdd (above) return different result types, so their
        ''' args are not interchangeable.
        ''' </summary>
        Public ReadOnly Property Result() As ItemDescriptionResult
            Get
                ' Reading Result inside a Try block lets a handler treat a failed or cancelled
                ' description read as an exception instead of testing Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                ' Returns the ItemDescriptionResult at index 0. For results = {} this line throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),ItemDescriptionResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemCommentAddCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for adding a comment. Only element 0 matters to Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor does no work beyond storing its arguments, so building these args cannot
        ''' fail.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the reply values. A later read of Result sees whatever element 0 holds at
            ' that time.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Add, update, remove and list for item comments each have their own args class and result
        ''' type.
        ''' </summary>
        Public ReadOnly Property Result() As ItemCommentAddResult
            Get
                ' With Error = Nothing and Cancelled = False this returns without throwing, and
                ' the cast below decides the outcome.
                Me.RaiseExceptionIfNecessary
                ' Element 0 must be an ItemCommentAddResult or Nothing; anything else throws
                ' InvalidCastException.
                Return CType(Me.results(0),ItemCommentAddResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemCommentUpdateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for a comment update. It is private, so handlers reach its first element
        ''' only through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built with the same four arguments as every args class here. userState is the only one
        ''' the class itself never reads.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' exception becomes e.Error, which handlers can read without triggering the throw that
            ' Result performs.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading this repeatedly repeats the exception check and the cast; the outcome is the
        ''' same each time.
        ''' </summary>
        Public ReadOnly Property Result() As ItemCommentUpdateResult
            Get
                ' A cancelled update with no error throws InvalidOperationException here. A failed
                ' one throws TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to ItemCommentUpdateResult. With Option Strict Off the compiler
                ' accepts this narrowing from Object, so type mismatches show only at run time.
                Return CType(Me.results(0),ItemCommentUpdateResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemCommentRemoveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for a comment removal. Only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor taking the reply array, failure, cancel flag and caller state, in
        ''' that order.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only assignment to results, so the array never changes identity after
            ' construction.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Throws, rather than returning Nothing, when the remove call was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As ItemCommentRemoveResult
            Get
                ' Runs before any access to results, so a failed removal reports its own error
                ' even when results is Nothing.
                Me.RaiseExceptionIfNecessary
                ' Casts and returns element 0. Each read of Result repeats the check and the cast.
                Return CType(Me.results(0),ItemCommentRemoveResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemCommentsListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the comment listing. The list arrives as element 0 only.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape as the rest. It stores without validating.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The caller keeps its reference, so changing results(0) after construction changes
            ' what Result returns.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The list reply is a single ItemCommentsListResult object, not an array of comments.
        ''' </summary>
        Public ReadOnly Property Result() As ItemCommentsListResult
            Get
                ' Worked case: Error = ex and Cancelled = False throws TargetInvocationException
                ' with InnerException ex. Error = Nothing and Cancelled = False passes on to the
                ' cast.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to ItemCommentsListResult. Elements after index 0 have no
                ' effect.
                Return CType(Me.results(0),ItemCommentsListResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class GroupShareGetFoldersFullControlCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the full-control folder query. Only index 0 is used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. Its userState argument ends up in e.UserState untouched.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as given. Result never writes to this array.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns a GroupShareGetFoldersFullControlResult, the one result type here named after
        ''' its operation in full.
        ''' </summary>
        Public ReadOnly Property Result() As GroupShareGetFoldersFullControlResult
            Get
                ' Must stay ahead of the cast. If it were moved after, a failed call could surface
                ' as a cast or index error instead of its real cause.
                Me.RaiseExceptionIfNecessary
                ' Returns the GroupShareGetFoldersFullControlResult at index 0 on every read.
                ' Nothing is cached between reads.
                Return CType(Me.results(0),GroupShareGetFoldersFullControlResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FileShareGetHeaderInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for FileShareGetHeaderInfo. Only element 0, the header reply, is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four-argument constructor as every args class here. No check is made on results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array reference, so results and the caller's array are one object.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The result type is FileShareHeaderResult, not a name built from GetHeaderInfo.
        ''' </summary>
        Public ReadOnly Property Result() As FileShareHeaderResult
            Get
                ' Cancelled without an error throws InvalidOperationException here, and the header
                ' reply is not read.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to FileShareHeaderResult. With results = {h} and no error or
                ' cancel, this returns h.
                Return CType(Me.results(0),FileShareHeaderResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FileShareGetItemsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for FileShareGetItems. Index 0 holds the listing.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. The failure, cancel flag and state go to the base class, and the
        ''' reply array goes to the field.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The sole write to results in this class.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' FileShareGetItems returns FileShareItemResult, singular, even though the operation name
        ''' is plural.
        ''' </summary>
        Public ReadOnly Property Result() As FileShareItemResult
            Get
                ' A failed listing throws here with the failure wrapped in
                ' TargetInvocationException, so e.Error is the place to read it without an
                ' exception.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as FileShareItemResult. An empty array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),FileShareItemResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FileShareDownloadFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for FileShareDownloadFiles. Only element 0 is used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same shape as the other constructors. The arguments are stored, not checked.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The reference is kept, so the same array may back other objects that hold it.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' FileShareDownloadFiles returns a DownloadFileResult, the same type its name suggests for
        ''' a single-file download.
        ''' </summary>
        Public ReadOnly Property Result() As DownloadFileResult
            Get
                ' Error is checked before Cancelled. Only when both are clear does Result go on to
                ' read the array.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as DownloadFileResult, the same cast the DownloadFile and
                ' ViewFile args perform.
                Return CType(Me.results(0),DownloadFileResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FileShareAppendCommentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Identical in shape to AppendCommentCompletedEventArgs; the two differ only in which
        ''' operation raises them.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor with the same argument order as AppendCommentCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as given. Result reads it only after the exception check.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same AppendCommentResult type as AppendComment, so one routine can handle both replies.
        ''' </summary>
        Public ReadOnly Property Result() As AppendCommentResult
            Get
                ' With Error = Nothing and Cancelled = True this throws InvalidOperationException,
                ' so the comment reply is never read.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as AppendCommentResult. An element of another type throws
                ' InvalidCastException.
                Return CType(Me.results(0),AppendCommentResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FileShareItemThumbnailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the FileShare thumbnail request. Index 0 holds the image reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same Friend constructor shape. Nothing is derived from the arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Only the constructor writes this field.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The thumbnail reply is typed FileShareItemImageResult, the same type as the full image
        ''' reply.
        ''' </summary>
        Public ReadOnly Property Result() As FileShareItemImageResult
            Get
                ' When Error is set, the thrown exception wraps it, so a catch block looking for
                ' the service's failure should inspect InnerException.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as FileShareItemImageResult. With results = {t} this returns
                ' t.
                Return CType(Me.results(0),FileShareItemImageResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FileShareItemImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the FileShare full-image request. Only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState is stored by the base class and returned as e.UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only assignment to results in this class.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Shares its result type with the thumbnail args above; e.Result alone does not tell the
        ''' two operations apart.
        ''' </summary>
        Public ReadOnly Property Result() As FileShareItemImageResult
            Get
                ' Cancelled = True with no error throws InvalidOperationException before the array
                ' is reached.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to FileShareItemImageResult on every read. Two reads give the
                ' same outcome while the array is unchanged.
                Return CType(Me.results(0),FileShareItemImageResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FileShareIndexedItemPropertiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Differs from IndexedItemPropertiesCompletedEventArgs only in which operation raises it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four-argument constructor as the rest, with no validation.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The caller's array is kept as is.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns IndexedItemPropertiesResult, the type without the FileShare prefix.
        ''' </summary>
        Public ReadOnly Property Result() As IndexedItemPropertiesResult
            Get
                ' Runs first, so a failed FileShare properties call reports its own error rather
                ' than an index or cast error.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as IndexedItemPropertiesResult, the same cast that
                ' IndexedItemPropertiesCompletedEventArgs performs.
                Return CType(Me.results(0),IndexedItemPropertiesResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FileShareRequestDocIndexingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for FileShareRequestDocIndexing.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. It stores the four arguments and does nothing else.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the reference. The array Result reads is the one passed here.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' FileShareRequestDocIndexing replies as DocIndexingResult, without the FileShare prefix
        ''' or the Request part of the name.
        ''' </summary>
        Public ReadOnly Property Result() As DocIndexingResult
            Get
                ' Error wins over Cancelled: with both set, the thrown exception is
                ' TargetInvocationException wrapping Error.
                Me.RaiseExceptionIfNecessary
                ' As in every args class here, only element 0 is read; any further elements are
                ' ignored.
                Return CType(Me.results(0),DocIndexingResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class AccountCreateFreeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for AccountCreateFree. Result reads only its first element.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor taking the reply array, failure, cancel flag and caller state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps exception as Error and cancelled as Cancelled. These decide
            ' whether Result throws.
            MyBase.New(exception, cancelled, userState)
            ' The only write to results in this class.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the AccountCreateFreeResult from element 0, or throws when the call failed or was
        ''' cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As AccountCreateFreeResult
            Get
                ' Runs before the array is touched, so a Nothing results array with an error set
                ' still reports that error.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to AccountCreateFreeResult. An empty array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),AccountCreateFreeResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class AccountLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for AccountLogin. Index 0 holds the login reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape as LoginCompletedEventArgs, which also yields a LoginResult.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as given. The caller and this object share the array.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed LoginResult, the same as the Login operation's Result, so one routine can take the
        ''' reply from either.
        ''' </summary>
        Public ReadOnly Property Result() As LoginResult
            Get
                ' A cancelled AccountLogin with no error throws InvalidOperationException here.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to LoginResult. With results = {l} and no error or cancel, this
                ' returns l.
                Return CType(Me.results(0),LoginResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class AppendChunkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for AppendChunk. Only element 0 is used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. Handlers receive these args but cannot make them from outside this
        ''' assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The single assignment to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns an AppendChunkResult, the same type as the GZip variant's Result.
        ''' </summary>
        Public ReadOnly Property Result() As AppendChunkResult
            Get
                ' Failure first, then cancel: each makes this line throw before the chunk reply is
                ' read.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to AppendChunkResult. Extra elements are ignored.
                Return CType(Me.results(0),AppendChunkResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class AppendChunkGZipCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for AppendChunkGZip.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four arguments as the plain chunk args, in the same order.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the reference the caller passed.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Shares AppendChunkResult with AppendChunkCompletedEventArgs, though the two args classes
        ''' are unrelated.
        ''' </summary>
        Public ReadOnly Property Result() As AppendChunkResult
            Get
                ' With Error = ex this throws TargetInvocationException whose InnerException is
                ' ex.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as AppendChunkResult. A Nothing array fails here with
                ' NullReferenceException.
                Return CType(Me.results(0),AppendChunkResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ClientGetAddInVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ClientGetAddInVersion. Index 0 holds the version reply.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor with no checks on its arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' exception, cancelled and userState go to the base class. This class keeps only the
            ' reply array.
            MyBase.New(exception, cancelled, userState)
            ' The only write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the ClientGetAddInVersionResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As ClientGetAddInVersionResult
            Get
                ' Cancelled with no error throws InvalidOperationException, so no version reply is
                ' returned.
                Me.RaiseExceptionIfNecessary
                ' Casts on each read. Nothing is cached.
                Return CType(Me.results(0),ClientGetAddInVersionResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ClientGetUploadPathCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ClientGetUploadPath.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same Friend constructor shape as every args class here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the array without copying.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the ClientGetUploadPathResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As ClientGetUploadPathResult
            Get
                ' Error is consulted first. If it is set, Cancelled does not matter.
                Me.RaiseExceptionIfNecessary
                ' With results = {p} this returns p, and an element of another type throws
                ' InvalidCastException.
                Return CType(Me.results(0),ClientGetUploadPathResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ConvertImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ConvertImage. Index 0 is the return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. Its userState is returned to handlers as e.UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only write to results in this class.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the ConvertImageResult, not the status or to-PDF result types.
        ''' </summary>
        Public ReadOnly Property Result() As ConvertImageResult
            Get
                ' Throws for a failed or cancelled conversion request before the array is touched.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to ConvertImageResult. An empty array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),ConvertImageResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ConvertImageStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for the image conversion status query.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same argument order as the other constructors: reply values, failure, cancel flag,
        ''' state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as given.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the ConvertImageStatusResult at index 0, separate from ConvertImageResult.
        ''' </summary>
        Public ReadOnly Property Result() As ConvertImageStatusResult
            Get
                ' A failed status query throws TargetInvocationException here, and its cause is in
                ' InnerException.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0. Only that element is ever read.
                Return CType(Me.results(0),ConvertImageStatusResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class CopyItemsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for CopyItems.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. It stores its arguments without checking them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only assignment to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the CopyItemsResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As CopyItemsResult
            Get
                ' With Cancelled = True and Error = Nothing this throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to CopyItemsResult on each read.
                Return CType(Me.results(0),CopyItemsResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class CreateFolderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for CreateFolder.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same Friend constructor as the rest.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array reference.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the CreateFolderResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As CreateFolderResult
            Get
                ' Stops a failed or cancelled folder creation from reaching the cast.
                Me.RaiseExceptionIfNecessary
                ' With results = {f} and no error or cancel, this returns f.
                Return CType(Me.results(0),CreateFolderResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class CutItemsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for CutItems.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor with the standard four arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The single write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the CutItemsResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As CutItemsResult
            Get
                ' Error takes priority over Cancelled when both are set.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0. An element of an unrelated type raises InvalidCastException.
                Return CType(Me.results(0),CutItemsResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class DeleteItemsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for DeleteItems.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape. Nothing is validated.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the reference, not a copy.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the DeleteItemsResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As DeleteItemsResult
            Get
                ' A failed delete throws here, so handlers needing the failure without an
                ' exception should read e.Error.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 on each read. Elements after it are ignored.
                Return CType(Me.results(0),DeleteItemsResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class DownloadFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for DownloadFile.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState passes through to e.UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same DownloadFileResult type as FileShareDownloadFiles and ViewFile.
        ''' </summary>
        Public ReadOnly Property Result() As DownloadFileResult
            Get
                ' Cancelled without an error throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to DownloadFileResult. An empty array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),DownloadFileResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FaxGetDefaultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for FaxGetDefaults.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same Friend constructor shape as elsewhere.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as given.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed FaxDefaultsResult, not a name built from FaxGetDefaults.
        ''' </summary>
        Public ReadOnly Property Result() As FaxDefaultsResult
            Get
                ' With Error = ex, this throws TargetInvocationException wrapping ex.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to FaxDefaultsResult.
                Return CType(Me.results(0),FaxDefaultsResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FaxSendCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for FaxSend.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor with the standard four arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The single assignment to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the FaxSendResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As FaxSendResult
            Get
                ' Throws for a failed or cancelled send before the reply is read.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast. With results = {s} this returns s.
                Return CType(Me.results(0),FaxSendResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class FilePropertiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for FileProperties.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape. No checks are made.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's reference.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the FilePropertiesResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As FilePropertiesResult
            Get
                ' Error first, then Cancelled. Either one stops the read.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 on every read. Nothing is cached.
                Return CType(Me.results(0),FilePropertiesResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class GetClientAppInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for GetClientAppInfo.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. Only this assembly can build the args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the GetClientAppInfoResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As GetClientAppInfoResult
            Get
                ' A cancelled query throws InvalidOperationException here.
                Me.RaiseExceptionIfNecessary
                ' An empty array throws IndexOutOfRangeException at this cast.
                Return CType(Me.results(0),GetClientAppInfoResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class GetDropBoxDefaultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for GetDropBoxDefaults.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Standard four-argument Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the array without copying it.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the GetDropBoxDefaultsResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As GetDropBoxDefaultsResult
            Get
                ' Guards the cast so a failed query surfaces its own error.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to GetDropBoxDefaultsResult.
                Return CType(Me.results(0),GetDropBoxDefaultsResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class GetELinkDefaultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for GetELinkDefaults.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same Friend constructor shape.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The single write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the GetELinkDefaultsResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As GetELinkDefaultsResult
            Get
                ' With Error = ex and Cancelled = True, the thrown exception wraps ex, because
                ' Error is checked first.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0. Extra elements are ignored.
                Return CType(Me.results(0),GetELinkDefaultsResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class GetUserParamCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for GetUserParam.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. It stores without validating.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array reference.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed UserParamResult, without the Get prefix of the operation.
        ''' </summary>
        Public ReadOnly Property Result() As UserParamResult
            Get
                ' A failed lookup throws TargetInvocationException here.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to UserParamResult.
                Return CType(Me.results(0),UserParamResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class GroupShareAddCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for GroupShareAdd.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Standard Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only assignment to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the GroupShareAddResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As GroupShareAddResult
            Get
                ' Cancelled with no error throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 on each read.
                Return CType(Me.results(0),GroupShareAddResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class IndexedItemPropertiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for IndexedItemProperties.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape as the FileShare variant.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as given.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Shares IndexedItemPropertiesResult with the FileShare variant.
        ''' </summary>
        Public ReadOnly Property Result() As IndexedItemPropertiesResult
            Get
                ' Runs before the cast, so a Nothing results array with an error set still reports
                ' the error.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast. With results = {p} this returns p.
                Return CType(Me.results(0),IndexedItemPropertiesResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemAdvancedPropertiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ItemAdvancedProperties.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor with the four standard arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The single write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed ItemAdvPropertiesResult, a shortened name.
        ''' </summary>
        Public ReadOnly Property Result() As ItemAdvPropertiesResult
            Get
                ' Error wins over Cancelled when both are set.
                Me.RaiseExceptionIfNecessary
                ' An element of an unrelated type throws InvalidCastException here.
                Return CType(Me.results(0),ItemAdvPropertiesResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ItemImage.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same Friend constructor shape.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array reference.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same ItemImageResult type as the thumbnail args.
        ''' </summary>
        Public ReadOnly Property Result() As ItemImageResult
            Get
                ' Throws for a failed or cancelled image request.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to ItemImageResult.
                Return CType(Me.results(0),ItemImageResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemPropertiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ItemProperties.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Standard Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only assignment to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the ItemPropertiesResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As ItemPropertiesResult
            Get
                ' A cancelled call throws InvalidOperationException here.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 on every read.
                Return CType(Me.results(0),ItemPropertiesResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ItemThumbnailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ItemThumbnail.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState reaches handlers as e.UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without copying.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed ItemImageResult, the same as the full image reply.
        ''' </summary>
        Public ReadOnly Property Result() As ItemImageResult
            Get
                ' With Error = ex this throws TargetInvocationException wrapping ex.
                Me.RaiseExceptionIfNecessary
                ' An empty array throws IndexOutOfRangeException at this cast.
                Return CType(Me.results(0),ItemImageResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ListItemsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ListItems.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four-argument constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The single write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the ListItemsResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As ListItemsResult
            Get
                ' Guards the cast so a failed listing reports its real cause.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast. Later elements are ignored.
                Return CType(Me.results(0),ListItemsResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ListUserVolumesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ListUserVolumes.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. It stores without checking.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's reference.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the ListUserVolumesResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As ListUserVolumesResult
            Get
                ' Cancelled without an error throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' With results = {v} and no error or cancel, this returns v.
                Return CType(Me.results(0),ListUserVolumesResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class LoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for Login.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape as AccountLoginCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only assignment to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Shares LoginResult with AccountLogin.
        ''' </summary>
        Public ReadOnly Property Result() As LoginResult
            Get
                ' A failed login throws TargetInvocationException, with the failure in
                ' InnerException.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to LoginResult on each read.
                Return CType(Me.results(0),LoginResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class LogoutCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for Logout.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Standard Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as given.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the LogoutResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As LogoutResult
            Get
                ' Error is checked before Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast. An element of another type throws InvalidCastException.
                Return CType(Me.results(0),LogoutResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class PasteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for Paste.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor with the four standard arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The single write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the PasteResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As PasteResult
            Get
                ' A cancelled paste throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to PasteResult.
                Return CType(Me.results(0),PasteResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class RenameItemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for RenameItem.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same Friend constructor shape.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array reference.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the RenameItemResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As RenameItemResult
            Get
                ' Guards the cast so a failed rename surfaces its own error.
                Me.RaiseExceptionIfNecessary
                ' An empty array throws IndexOutOfRangeException here.
                Return CType(Me.results(0),RenameItemResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class RequestDocIndexingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for RequestDocIndexing.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Standard Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only assignment to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same DocIndexingResult type as the FileShare variant.
        ''' </summary>
        Public ReadOnly Property Result() As DocIndexingResult
            Get
                ' With Error = ex this throws TargetInvocationException wrapping ex.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 on every read.
                Return CType(Me.results(0),DocIndexingResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class SendDropboxLinkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for SendDropboxLink.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor. userState is returned as e.UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored without copying.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed SendElinkResult, the same as SendItemsELink.
        ''' </summary>
        Public ReadOnly Property Result() As SendElinkResult
            Get
                ' A cancelled send throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Element 0 cast to SendElinkResult.
                Return CType(Me.results(0),SendElinkResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class SendItemsELinkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for SendItemsELink.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same four-argument constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The single write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields a single SendElinkResult, not a list type.
        ''' </summary>
        Public ReadOnly Property Result() As SendElinkResult
            Get
                ' Error wins over Cancelled when both are set.
                Me.RaiseExceptionIfNecessary
                ' With results = {s} this returns s.
                Return CType(Me.results(0),SendElinkResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class SendItemsELinkWithDefaultsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for SendItemsELinkWithDefaults.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Standard Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's reference.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed SendElinkListResult, unlike the other two link sends.
        ''' </summary>
        Public ReadOnly Property Result() As SendElinkListResult
            Get
                ' A failed send throws TargetInvocationException here.
                Me.RaiseExceptionIfNecessary
                ' An element of another type throws InvalidCastException at this cast.
                Return CType(Me.results(0),SendElinkListResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class UploadFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for UploadFile.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor with no checks.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The only assignment to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the UploadFileResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As UploadFileResult
            Get
                ' Cancelled without an error throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0. Extra elements are ignored.
                Return CType(Me.results(0),UploadFileResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class UserAddCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for UserAdd.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same Friend constructor shape.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as given.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Yields the UserAddResult at index 0.
        ''' </summary>
        Public ReadOnly Property Result() As UserAddResult
            Get
                ' Guards the cast so a failed add reports its real cause.
                Me.RaiseExceptionIfNecessary
                ' An empty array throws IndexOutOfRangeException here.
                Return CType(Me.results(0),UserAddResult)
            End Get
        End Property
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Partial Public Class ViewFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply array for ViewFile.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Standard four-argument Friend constructor.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The single write to results.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Typed DownloadFileResult, shared with both download operations.
        ''' </summary>
        Public ReadOnly Property Result() As DownloadFileResult
            Get
                ' With Error = ex and Cancelled = True, this throws TargetInvocationException
                ' wrapping ex.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 cast to DownloadFileResult, repeating the cast on each read.
                Return CType(Me.results(0),DownloadFileResult)
            End Get
        End Property
    End Class
    
End Namespace
