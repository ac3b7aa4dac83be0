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
    ''' ConvertImageStatusResult holds the reply to a conversion-status query as two text values.
    ''' XmlType places the type in the service's XML namespace, so XmlSerializer matches reply
    ''' elements to same-named properties only within that namespace. Serializable also allows
    ''' runtime serialization. DebuggerStepThrough makes the debugger skip these accessors when
    ''' stepping. DesignerCategory("code") stops Visual Studio from opening the class in a component
    ''' designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ConvertImageStatusResult
        
        ''' <summary>
        ''' Stays Nothing when the reply has no ErrorMessage element, because XmlSerializer only
        ''' assigns properties for elements it actually reads.
        ''' </summary>
        Private errorMessageField As String
        
        ''' <summary>
        ''' The status is kept as text rather than a number, so callers compare strings. Whatever
        ''' the reply holds is stored unparsed, including an empty string.
        ''' </summary>
        Private statusCodeField As String
        
        ''' <summary>
        ''' XmlSerializer needs this public getter and setter pair to read and write the element.
        ''' The setter does no checking, so Nothing and empty strings are stored as given.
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
        
        ''' <summary>
        ''' Same pattern as ErrorMessage: it is a plain pass-through with no trimming or validation,
        ''' so any normalising has to be done by the caller.
        ''' </summary>
        Public Property StatusCode() As String
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ConvertImageResult returns an Integer ProcessID next to an error text. Nothing in the type
    ''' links it to ConvertImageStatusResult, so any pairing of the two is done by calling code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ConvertImageResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' An Integer is 0 when its element is missing. A reply that leaves it out therefore looks
        ''' the same as one that sends 0, so ErrorMessage has to be read as well.
        ''' </summary>
        Private processIDField As Integer
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored Integer unchanged, so a 0 read here may simply mean the
        ''' element was absent.
        ''' </summary>
        Public Property ProcessID() As Integer
            Get
                Return Me.processIDField
            End Get
            Set
                Me.processIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' FilePropertiesResult reports on one file. Size and the GMT date arrive as text, while the
    ''' existence flag and the tick count are numeric.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class FilePropertiesResult
        
        ''' <summary>
        ''' FileExists is a Short, not a Boolean, so the service sends a numeric code. With Option
        ''' Strict Off it can be used directly in an If, where every nonzero value counts as True.
        ''' Comparing against the exact codes is clearer than relying on that conversion.
        ''' </summary>
        Private fileExistsField As Short
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Size is text, so callers must parse it, for example with Long.TryParse. "1048576" parses
        ''' to 1048576. An empty or missing value makes TryParse return False instead of throwing.
        ''' </summary>
        Private sizeField As String
        
        ''' <summary>
        ''' The date is kept as the raw string from the reply. Any parsing must match the format the
        ''' service uses, and DateTime.TryParse with the wrong culture can misread day and month.
        ''' </summary>
        Private dateLastModifiedInGMTField As String
        
        ''' <summary>
        ''' A 64-bit count that is 0 when the element is missing. If it is passed to New
        ''' DateTime(ticks), values below 0 or above DateTime.MaxValue.Ticks throw
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Private dateTimeInTicksField As Long
        
        ''' <summary>
        ''' Exposed as a Short to match the reply's type, so the deserializer rejects values outside
        ''' -32768 to 32767 instead of truncating them.
        ''' </summary>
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
        
        ''' <summary>
        ''' Stored as read, with no conversion between the tick count here and the GMT string above.
        ''' Nothing in the class keeps the two in step.
        ''' </summary>
        Public Property DateTimeInTicks() As Long
            Get
                Return Me.dateTimeInTicksField
            End Get
            Set
                Me.dateTimeInTicksField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' ElinkDetails is one element of SendElinkListResult.ElinksDetails. XmlSerializer builds one
    ''' instance per array item, pairing a URL with an email address.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ElinkDetails
        
        ''' <summary>
        ''' The backing field for URL. Its casing comes from lower-casing the first letter of the
        ''' property name.
        ''' </summary>
        Private uRLField As String
        
        ''' <summary>
        ''' Held as text without any format check, so an empty or malformed address is accepted as
        ''' sent.
        ''' </summary>
        Private emailAddressField As String
        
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
    
    ''' <summary>
    ''' SendElinkListResult reports a send to several recipients. It holds a single success flag
    ''' plus an array of per-recipient ElinkDetails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class SendElinkListResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' False both when the reply reports failure and when the element is missing, since False
        ''' is the Boolean default. Reading ErrorMessage tells the two apart.
        ''' </summary>
        Private eLinkSentField As Boolean
        
        ''' <summary>
        ''' The array is Nothing when the reply omits the list. A For Each over Nothing throws
        ''' NullReferenceException, so callers test it first or use an empty-array fallback.
        ''' </summary>
        Private elinksDetailsField() As ElinkDetails
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' There is one flag for the whole request, so this type cannot show which recipient
        ''' failed.
        ''' </summary>
        Public Property ELinkSent() As Boolean
            Get
                Return Me.eLinkSentField
            End Get
            Set
                Me.eLinkSentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the same array instance that is stored, so changing its elements changes this
        ''' result as well.
        ''' </summary>
        Public Property ElinksDetails() As ElinkDetails()
            Get
                Return Me.elinksDetailsField
            End Get
            Set
                Me.elinksDetailsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' GroupShareAddResult reduces the add-group-share reply to a success flag and an error text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class GroupShareAddResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' False by default, so a reply with no GroupShareCreated element reads as not created.
        ''' </summary>
        Private groupShareCreatedField As Boolean
        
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
    
    ''' <summary>
    ''' UserAddResult has the same shape as GroupShareAddResult but is a separate type, so code
    ''' cannot treat the two interchangeably without copying fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class UserAddResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Defaults to False when absent. A caller that only checks this flag cannot tell a refusal
        ''' from a missing element.
        ''' </summary>
        Private userCreatedField As Boolean
        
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
    
    ''' <summary>
    ''' GetClientAppInfoResult returns version, download URL and size as strings. Any comparison or
    ''' arithmetic needs parsing first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class GetClientAppInfoResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Version is text. An ordinal string comparison puts "10.0" before "9.0", while
        ''' System.Version.Parse compares them numerically, so 10.0 is greater than 9.0.
        ''' </summary>
        Private versionField As String
        
        Private uRLField As String
        
        ''' <summary>
        ''' Parsing into Long rather than Integer avoids overflow. "3000000000" fails Integer.Parse
        ''' because it is above 2147483647, but it parses as a Long.
        ''' </summary>
        Private sizeInBytesField As String
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A pass-through getter; the stored text is never parsed or checked on the way in or out.
        ''' </summary>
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
    
    ''' <summary>
    ''' GetDropBoxDefaultsResult holds the default settings for a drop box. Only ShareDays is
    ''' numeric; every flag is a string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class GetDropBoxDefaultsResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' An Integer that reads 0 when the element is missing, so a real 0 and an absent value
        ''' look alike.
        ''' </summary>
        Private shareDaysField As Integer
        
        ''' <summary>
        ''' The flags are strings, not Booleans. Callers compare them against the exact text the
        ''' service returns, because VB's CBool on such text throws InvalidCastException if it is
        ''' neither a number nor True/False.
        ''' </summary>
        Private flagLogField As String
        
        Private flagEmailField As String
        
        Private flagEmailFromSystemField As String
        
        ''' <summary>
        ''' Subject and body are stored verbatim, including any line breaks or markup the reply
        ''' contains.
        ''' </summary>
        Private emailSubjectField As String
        
        Private emailBodyField As String
        
        Private flagAttachmentField As String
        
        Private flagReadReceiptField As String
        
        Private flagOverwriteField As String
        
        ''' <summary>
        ''' Text held like the other fields, with no default applied when the element is absent, so
        ''' it reads as Nothing.
        ''' </summary>
        Private subFolderNamePromptField As String
        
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
    
    ''' <summary>
    ''' GetELinkDefaultsResult repeats most drop-box default fields and adds media-view,
    ''' download-limit, view-only and watermark settings. It has no base class in common with
    ''' GetDropBoxDefaultsResult, so shared handling must be written for each type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class GetELinkDefaultsResult
        
        Private errorMessageField As String
        
        Private shareDaysField As Integer
        
        Private flagLogField As String
        
        Private flagEmailField As String
        
        Private flagMediaViewField As String
        
        ''' <summary>
        ''' DownloadLimit is 0 when missing, the same value as an explicit 0, so the meaning of 0
        ''' depends on the service.
        ''' </summary>
        Private downloadLimitField As Integer
        
        ''' <summary>
        ''' Like the other flags, it is text to be compared as sent, not a Boolean.
        ''' </summary>
        Private flagViewOnlyField As String
        
        Private flagWatermarkField As String
        
        ''' <summary>
        ''' WatermarkCenter and WatermarkBottom are raw text with no length or content limits
        ''' applied here.
        ''' </summary>
        Private watermarkCenterField As String
        
        Private watermarkBottomField As String
        
        Private flagEmailFromSystemField As String
        
        Private emailSubjectField As String
        
        Private emailBodyField As String
        
        Private flagAttachmentField As String
        
        Private flagReadReceiptField As String
        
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
        
        ''' <summary>
        ''' The setter accepts any Integer, including negatives, since no range is enforced in this
        ''' class.
        ''' </summary>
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
    
    ''' <summary>
    ''' ClientGetUploadPathResult carries one path string and an error text. An absent path reads as
    ''' Nothing, so it is checked before being combined with file names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ClientGetUploadPathResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Nothing when the element is missing. Path.Combine throws ArgumentNullException on a
        ''' Nothing argument.
        ''' </summary>
        Private uploadPathField As String
        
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
    
    ''' <summary>
    ''' ClientGetAddInVersionResult has Version and URL like GetClientAppInfoResult but no size. The
    ''' two types are unrelated, so code for one does not accept the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ClientGetAddInVersionResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' As in GetClientAppInfoResult, ordering versions needs System.Version rather than string
        ''' comparison.
        ''' </summary>
        Private versionField As String
        
        Private uRLField As String
        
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
    
    ''' <summary>
    ''' ElinkURL wraps a single URL so that each entry of SendElinkResult.ELinkURLs is its own XML
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ElinkURL
        
        Private uRLField As String
        
        Public Property URL() As String
            Get
                Return Me.uRLField
            End Get
            Set
                Me.uRLField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' SendElinkResult differs from SendElinkListResult in giving back bare ElinkURL entries with
    ''' no recipient address attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class SendElinkResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' A missing element leaves this False, which is the same as a reported failure.
        ''' </summary>
        Private eLinkSentField As Boolean
        
        ''' <summary>
        ''' Nothing when the reply has no URL list, so callers check it before indexing.
        ''' ELinkURLs(0) on an empty array throws IndexOutOfRangeException.
        ''' </summary>
        Private eLinkURLsField() As ElinkURL
        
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
    
    ''' <summary>
    ''' ItemDetails pairs a type string with a path. ItemToCopy, ItemToCut and ItemToDelete have the
    ''' same two properties, but XmlSerializer maps by declared type, so one cannot stand in for
    ''' another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemDetails
        
        ''' <summary>
        ''' Type is free text; nothing here limits which kinds of item it may name.
        ''' </summary>
        Private typeField As String
        
        Private pathField As String
        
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
    
    ''' <summary>
    ''' DocIndexingResult reports how many items an indexing request handled, as an Integer count
    ''' plus an error text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class DocIndexingResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Reads 0 both when the element is absent and when zero is sent, so it is checked
        ''' alongside ErrorMessage.
        ''' </summary>
        Private successCountField As Integer
        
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
    
    ''' <summary>
    ''' ItemToIndex carries only a path. It has no type field, unlike ItemToCopy and the other
    ''' request items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemToIndex
        
        Private pathField As String
        
        Public Property Path() As String
            Get
                Return Me.pathField
            End Get
            Set
                Me.pathField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' IndexedItemPropertiesResult reports indexing state as a Short code and a page number as a
    ''' Long.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class IndexedItemPropertiesResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' A Short code, handled like FileExists. In an If under Option Strict Off any nonzero
        ''' value is True, so exact comparisons keep distinct codes apart.
        ''' </summary>
        Private indexedField As Short
        
        ''' <summary>
        ''' A Long, 0 when missing. Assigning it to an Integer throws OverflowException above
        ''' 2147483647.
        ''' </summary>
        Private pageNumberField As Long
        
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
    
    ''' <summary>
    ''' ItemImageResult delivers image bytes inline in the XML reply together with an error text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemImageResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Nothing when no image element is present. Image.FromStream on a MemoryStream over these
        ''' bytes needs the stream kept open for as long as the Image is used.
        ''' </summary>
        Private imageStreamField() As Byte
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' base64Binary makes the serializer read the element's text as base64 and decode it into
        ''' bytes. For example, "AQID" becomes the three bytes 1, 2 and 3; writing reverses this.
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
    
    ''' <summary>
    ''' ItemPropertiesResult holds size, count and dates as text. XmlInclude registers
    ''' ItemAdvPropertiesResult with the serializer, so a reply marked with that xsi:type
    ''' deserializes into the subclass, and TryCast reveals the extra fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ItemAdvPropertiesResult))>  _
    Partial Public Class ItemPropertiesResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Parsed by the caller; "2048" gives 2048 with Long.Parse, while empty text throws
        ''' FormatException there.
        ''' </summary>
        Private sizeField As String
        
        ''' <summary>
        ''' Count is a string, so adding or comparing counts needs Integer.TryParse or Long.TryParse
        ''' first.
        ''' </summary>
        Private countField As String
        
        ''' <summary>
        ''' Both dates are raw text, and DateCreated has no GMT marker as FilePropertiesResult does,
        ''' so any time-zone meaning is not shown by this type.
        ''' </summary>
        Private dateCreatedField As String
        
        Private dateLastModifiedField As String
        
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
    
    ''' <summary>
    ''' ItemAdvPropertiesResult extends ItemPropertiesResult with VC_-prefixed comment and checkout
    ''' fields. A base-typed variable holds it whenever the reply names this subtype.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemAdvPropertiesResult
        Inherits ItemPropertiesResult
        
        ''' <summary>
        ''' All four VC_ fields are plain text and read as Nothing when their elements are absent.
        ''' </summary>
        Private vC_CommentsField As String
        
        Private vC_CheckoutCommentsField As String
        
        ''' <summary>
        ''' The checkout status date is a string, so it needs parsing just like the inherited date
        ''' fields.
        ''' </summary>
        Private vC_CheckoutStatusDateField As String
        
        Private vC_CheckoutStatusByNameField As String
        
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
    
    ''' <summary>
    ''' AppendChunkResult reports a single append as a flag. It carries no offset or running size,
    ''' so any tracking of how much has been appended stays with the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class AppendChunkResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' False by default, so a reply without ChunkAppended reads as a failed append.
        ''' </summary>
        Private chunkAppendedField As Boolean
        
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
    
    ''' <summary>
    ''' UploadFileResult gives one flag for the whole upload plus an error text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class UploadFileResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' A missing element and a reported failure both leave this False.
        ''' </summary>
        Private uploadedField As Boolean
        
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
    
    ''' <summary>
    ''' PasteResult reduces the paste reply to a single Boolean and an error text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class PasteResult
        
        Private errorMessageField As String
        
        Private pastedField As Boolean
        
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
    
    ''' <summary>
    ''' CopyItemsResult gives one flag for a copy request. It has no per-item detail, so a partial
    ''' outcome cannot be seen here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class CopyItemsResult
        
        Private errorMessageField As String
        
        Private copiedField As Boolean
        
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
    
    ''' <summary>
    ''' ItemToCopy names one item by type and path. It is the same shape as ItemToCut and
    ''' ItemToDelete, but each is a separate XML type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemToCopy
        
        Private typeField As String
        
        Private pathField As String
        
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
    
    ''' <summary>
    ''' CutItemsResult has one Boolean for the whole cut, with no list of which items moved.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class CutItemsResult
        
        Private errorMessageField As String
        
        Private cutField As Boolean
        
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
    
    ''' <summary>
    ''' ItemToCut pairs a type string with a path; neither is checked in the setters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemToCut
        
        Private typeField As String
        
        Private pathField As String
        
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
    
    ''' <summary>
    ''' CreateFolderResult reports folder creation as a flag that defaults to False when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class CreateFolderResult
        
        Private errorMessageField As String
        
        Private folderCreatedField As Boolean
        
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
    
    ''' <summary>
    ''' DeleteItemsResult has one flag for all items named in the request, so per-item failures are
    ''' not visible in this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class DeleteItemsResult
        
        Private errorMessageField As String
        
        Private deletedField As Boolean
        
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
    
    ''' <summary>
    ''' ItemToDelete holds type and path text exactly as the caller sets it, with no normalising of
    ''' separators or case.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class ItemToDelete
        
        Private typeField As String
        
        Private pathField As String
        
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
    
    ''' <summary>
    ''' DownloadFileResult returns a URL string rather than file bytes, so the content has to be
    ''' fetched separately from that address.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class DownloadFileResult
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Nothing when the element is missing; New Uri on Nothing throws ArgumentNullException.
        ''' </summary>
        Private uRLField As String
        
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
    
    ''' <summary>
    ''' RenameItemResult reduces the rename reply to a Boolean and an error text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class RenameItemResult
        
        Private errorMessageField As String
        
        Private renamedField As Boolean
        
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
    
    ''' <summary>
    ''' Item is one entry of a listing. Every field, including size and date, is text, so sorting or
    ''' totals need parsing first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2117.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.filesanywhere.com/")>  _
    Partial Public Class Item
        
        ''' <summary>
        ''' Type is text, so folders and files are told apart by comparing this string with the
        ''' values the service sends.
        ''' </summary>
        Private typeField As String
        
        Private nameField As String
        
        ''' <summary>
        ''' Sorting on the raw text puts "100" before "20", so parse the size to a number before a
        ''' numeric sort.
        ''' </summary>
        Private sizeField As String
        
        Private pathField As String
        
        ''' <summary>
        ''' Text dates sort correctly only when they are written year first. Otherwise parse them to
        ''' DateTime before ordering.
        ''' </summary>
        Private dateLastModifiedField As String
        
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
