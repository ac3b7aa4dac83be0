Option Strict Off
Option Explicit On


Namespace FAWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ConvertImageStatusResult
        
        ''' <summary>
        ''' ErrorMessage is Nothing when the element is absent and may be an empty string when it is
        ''' present. String.IsNullOrEmpty treats both as no message.
        ''' </summary>
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property StatusCode() As String
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ConvertImageResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ProcessID() As Integer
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
    Partial Public Class FilePropertiesResult
        
        Public Property FileExists() As Short
            Get
                Return Me.fileExistsField
            End Get
            Set
                Me.fileExistsField = value
            End Set
        End Property
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Return Me.sizeField
            End Get
            Set
                Me.sizeField = value
            End Set
        End Property
        
        Public Property DateLastModifiedInGMT() As String
            Get
                Return Me.dateLastModifiedInGMTField
            End Get
            Set
                Me.dateLastModifiedInGMTField = value
            End Set
        End Property
        
        Public Property DateTimeInTicks() As Long
            Get
                Return Me.dateTimeInTicksField
            End Get
            Set
                Me.dateTimeInTicksField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ElinkDetails
        
        Public Property URL() As String
            Get
                Return Me.uRLField
            End Get
            Set
                Me.uRLField = value
            End Set
        End Property
        
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class SendElinkListResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ELinkSent() As Boolean
            Get
                Return Me.eLinkSentField
            End Get
            Set
                Me.eLinkSentField = value
            End Set
        End Property
        
        Public Property ElinksDetails() As ElinkDetails()
            Get
                Return Me.elinksDetailsField
            End Get
            Set
                Me.elinksDetailsField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class GroupShareAddResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property GroupShareCreated() As Boolean
            Get
                Return Me.groupShareCreatedField
            End Get
            Set
                Me.groupShareCreatedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class UserAddResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property UserCreated() As Boolean
            Get
                Return Me.userCreatedField
            End Get
            Set
                Me.userCreatedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class GetClientAppInfoResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        Public Property URL() As String
            Get
                Return Me.uRLField
            End Get
            Set
                Me.uRLField = value
            End Set
        End Property
        
        Public Property SizeInBytes() As String
            Get
                Return Me.sizeInBytesField
            End Get
            Set
                Me.sizeInBytesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class GetDropBoxDefaultsResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ShareDays() As Integer
            Get
                Return Me.shareDaysField
            End Get
            Set
                Me.shareDaysField = value
            End Set
        End Property
        
        Public Property FlagLog() As String
            Get
                Return Me.flagLogField
            End Get
            Set
                Me.flagLogField = value
            End Set
        End Property
        
        Public Property FlagEmail() As String
            Get
                Return Me.flagEmailField
            End Get
            Set
                Me.flagEmailField = value
            End Set
        End Property
        
        Public Property FlagEmailFromSystem() As String
            Get
                Return Me.flagEmailFromSystemField
            End Get
            Set
                Me.flagEmailFromSystemField = value
            End Set
        End Property
        
        Public Property EmailSubject() As String
            Get
                Return Me.emailSubjectField
            End Get
            Set
                Me.emailSubjectField = value
            End Set
        End Property
        
        Public Property EmailBody() As String
            Get
                Return Me.emailBodyField
            End Get
            Set
                Me.emailBodyField = value
            End Set
        End Property
        
        Public Property FlagAttachment() As String
            Get
                Return Me.flagAttachmentField
            End Get
            Set
                Me.flagAttachmentField = value
            End Set
        End Property
        
        Public Property FlagReadReceipt() As String
            Get
                Return Me.flagReadReceiptField
            End Get
            Set
                Me.flagReadReceiptField = value
            End Set
        End Property
        
        Public Property FlagOverwrite() As String
            Get
                Return Me.flagOverwriteField
            End Get
            Set
                Me.flagOverwriteField = value
            End Set
        End Property
        
        Public Property SubFolderNamePrompt() As String
            Get
                Return Me.subFolderNamePromptField
            End Get
            Set
                Me.subFolderNamePromptField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class GetELinkDefaultsResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ShareDays() As Integer
            Get
                Return Me.shareDaysField
            End Get
            Set
                Me.shareDaysField = value
            End Set
        End Property
        
        Public Property FlagLog() As String
            Get
                Return Me.flagLogField
            End Get
            Set
                Me.flagLogField = value
            End Set
        End Property
        
        Public Property FlagEmail() As String
            Get
                Return Me.flagEmailField
            End Get
            Set
                Me.flagEmailField = value
            End Set
        End Property
        
        Public Property FlagMediaView() As String
            Get
                Return Me.flagMediaViewField
            End Get
            Set
                Me.flagMediaViewField = value
            End Set
        End Property
        
        Public Property DownloadLimit() As Integer
            Get
                Return Me.downloadLimitField
            End Get
            Set
                Me.downloadLimitField = value
            End Set
        End Property
        
        Public Property FlagViewOnly() As String
            Get
                Return Me.flagViewOnlyField
            End Get
            Set
                Me.flagViewOnlyField = value
            End Set
        End Property
        
        Public Property FlagWatermark() As String
            Get
                Return Me.flagWatermarkField
            End Get
            Set
                Me.flagWatermarkField = value
            End Set
        End Property
        
        Public Property WatermarkCenter() As String
            Get
                Return Me.watermarkCenterField
            End Get
            Set
                Me.watermarkCenterField = value
            End Set
        End Property
        
        Public Property WatermarkBottom() As String
            Get
                Return Me.watermarkBottomField
            End Get
            Set
                Me.watermarkBottomField = value
            End Set
        End Property
        
        Public Property FlagEmailFromSystem() As String
            Get
                Return Me.flagEmailFromSystemField
            End Get
            Set
                Me.flagEmailFromSystemField = value
            End Set
        End Property
        
        Public Property EmailSubject() As String
            Get
                Return Me.emailSubjectField
            End Get
            Set
                Me.emailSubjectField = value
            End Set
        End Property
        
        Public Property EmailBody() As String
            Get
                Return Me.emailBodyField
            End Get
            Set
                Me.emailBodyField = value
            End Set
        End Property
        
        Public Property FlagAttachment() As String
            Get
                Return Me.flagAttachmentField
            End Get
            Set
                Me.flagAttachmentField = value
            End Set
        End Property
        
        Public Property FlagReadReceipt() As String
            Get
                Return Me.flagReadReceiptField
            End Get
            Set
                Me.flagReadReceiptField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ClientGetUploadPathResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property UploadPath() As String
            Get
                Return Me.uploadPathField
            End Get
            Set
                Me.uploadPathField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ClientGetAddInVersionResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        Public Property URL() As String
            Get
                Return Me.uRLField
            End Get
            Set
                Me.uRLField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ElinkURL
        
        Public Property URL() As String
            Get
                Return Me.uRLField
            End Get
            Set
                Me.uRLField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class SendElinkResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ELinkSent() As Boolean
            Get
                Return Me.eLinkSentField
            End Get
            Set
                Me.eLinkSentField = value
            End Set
        End Property
        
        Public Property ELinkURLs() As ElinkURL()
            Get
                Return Me.eLinkURLsField
            End Get
            Set
                Me.eLinkURLsField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemDetails
        
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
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
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class DocIndexingResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property SuccessCount() As Integer
            Get
                Return Me.successCountField
            End Get
            Set
                Me.successCountField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemToIndex
        
        Public Property Path() As String
            Get
                Return Me.pathField
            End Get
            Set
                Me.pathField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class IndexedItemPropertiesResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Indexed() As Short
            Get
                Return Me.indexedField
            End Get
            Set
                Me.indexedField = value
            End Set
        End Property
        
        Public Property PageNumber() As Long
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemImageResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElementAttribute with DataType base64Binary makes XmlSerializer carry these bytes as
        ''' base64 text. Every 3 bytes become 4 characters, so a 300,000 byte image arrives as
        ''' 400,000 characters, and the whole array is held in memory at once. A Nothing value
        ''' writes no element, and an absent element reads back as Nothing rather than an empty
        ''' array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property ImageStream() As Byte()
            Get
                Return Me.imageStreamField
            End Get
            Set
                Me.imageStreamField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemAdvPropertiesResult))>  _
    Partial Public Class ItemPropertiesResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Size() As String
            Get
                Return Me.sizeField
            End Get
            Set
                Me.sizeField = value
            End Set
        End Property
        
        Public Property Count() As String
            Get
                Return Me.countField
            End Get
            Set
                Me.countField = value
            End Set
        End Property
        
        Public Property DateCreated() As String
            Get
                Return Me.dateCreatedField
            End Get
            Set
                Me.dateCreatedField = value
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
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemAdvPropertiesResult
        Inherits ItemPropertiesResult
        
        Public Property VC_Comments() As String
            Get
                Return Me.vC_CommentsField
            End Get
            Set
                Me.vC_CommentsField = value
            End Set
        End Property
        
        Public Property VC_CheckoutComments() As String
            Get
                Return Me.vC_CheckoutCommentsField
            End Get
            Set
                Me.vC_CheckoutCommentsField = value
            End Set
        End Property
        
        Public Property VC_CheckoutStatusDate() As String
            Get
                Return Me.vC_CheckoutStatusDateField
            End Get
            Set
                Me.vC_CheckoutStatusDateField = value
            End Set
        End Property
        
        Public Property VC_CheckoutStatusByName() As String
            Get
                Return Me.vC_CheckoutStatusByNameField
            End Get
            Set
                Me.vC_CheckoutStatusByNameField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class AppendChunkResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property ChunkAppended() As Boolean
            Get
                Return Me.chunkAppendedField
            End Get
            Set
                Me.chunkAppendedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class UploadFileResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Uploaded() As Boolean
            Get
                Return Me.uploadedField
            End Get
            Set
                Me.uploadedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class PasteResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Pasted() As Boolean
            Get
                Return Me.pastedField
            End Get
            Set
                Me.pastedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class CopyItemsResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Copied() As Boolean
            Get
                Return Me.copiedField
            End Get
            Set
                Me.copiedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemToCopy
        
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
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
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class CutItemsResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Cut() As Boolean
            Get
                Return Me.cutField
            End Get
            Set
                Me.cutField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemToCut
        
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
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
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class CreateFolderResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property FolderCreated() As Boolean
            Get
                Return Me.folderCreatedField
            End Get
            Set
                Me.folderCreatedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class DeleteItemsResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Deleted() As Boolean
            Get
                Return Me.deletedField
            End Get
            Set
                Me.deletedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemToDelete
        
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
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
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class DownloadFileResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property URL() As String
            Get
                Return Me.uRLField
            End Get
            Set
                Me.uRLField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class RenameItemResult
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        Public Property Renamed() As Boolean
            Get
                Return Me.renamedField
            End Get
            Set
                Me.renamedField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class Item
        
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
        
        Public Property Size() As String
            Get
                Return Me.sizeField
            End Get
            Set
                Me.sizeField = value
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
        
        Public Property DateLastModified() As String
            Get
                Return Me.dateLastModifiedField
            End Get
            Set
                Me.dateLastModifiedField = value
            End Set
        End Property
    End Class
    
End Namespace
