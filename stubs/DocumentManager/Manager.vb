' Stand-in for the document-manager host program (not rebuilt): the objects it hands its plug-ins,
' with only the members NordaTo and SOImageExport call late-bound. Everything is kept in one
' manager.xml in a data folder; each patient folder's files lie in a sub folder named by its id.
Imports System.Drawing.Imaging

<XmlRoot("Manager")>
Public Class Application
    Public SecurityManager As New SecurityManager
    Public AllFolders As New AllFolders
    <XmlIgnore> Public DataFolder As String

    Public Shared Function Load(ByVal dataFolder As String) As Application
        Dim app As Application
        Using fs As New FileStream(Path.Combine(dataFolder, "manager.xml"), FileMode.Open, FileAccess.Read)
            app = New XmlSerializer(GetType(Application)).Deserialize(fs)
        End Using
        app.DataFolder = Path.GetFullPath(dataFolder)
        For Each f As Folder In app.AllFolders.Folders
            f.App = app
            f.IsOpen = (f.Fld_id = app.AllFolders.OpenFolder)
            f.Documents.Folder = f
            Directory.CreateDirectory(f.StoragePath)
            For Each d As Document In f.Documents.Items
                d.Folder = f
            Next
        Next
        Return app
    End Function

    Public Sub Save()
        Using fs As New FileStream(Path.Combine(DataFolder, "manager.xml"), FileMode.Create)
            Dim ns As New XmlSerializerNamespaces
            ns.Add("", "")
            Call New XmlSerializer(GetType(Application)).Serialize(fs, Me, ns)
        End Using
    End Sub

    Public Function FindDocument(ByVal doc_id As String) As Document
        For Each f As Folder In AllFolders.Folders
            For Each d As Document In f.Documents.Items
                If d.doc_id = doc_id Then Return d
            Next
        Next
        Return Nothing
    End Function
End Class

Public Class SecurityManager
    Public ActiveUser As New User
    <XmlArrayItem("Right")> Public Rights As New List(Of String)

    Public Function HasRight(ByVal name As String) As Boolean
        Return Rights.Contains(name)
    End Function
End Class

Public Class User
    Public ste_nm As String
End Class

Public Class AllFolders
    ' The Fld_id of the folder open in the host; empty when none is.
    Public OpenFolder As String = ""
    <XmlElement("Folder")> Public Folders As New List(Of Folder)

    ' The open folder, or a closed empty one when none is open.
    Public ReadOnly Property Folder() As Folder
        Get
            For Each f As Folder In Folders
                If f.IsOpen Then Return f
            Next
            Return New Folder
        End Get
    End Property

    Public Function Locate(ByVal fld_id As String, ByVal flags As Integer) As Folder
        Return Folders.Find(Function(f) f.Fld_id = fld_id.Trim())
    End Function
End Class

Public Class Folder
    Public Fld_id, Visible_id, Descript, Org_ste_id, Usr_ste_id, Src_ste_nm As String
    Public Documents As New Documents
    <XmlIgnore> Public IsOpen As Boolean
    <XmlIgnore> Friend App As Application

    ' The folder's own storage folder, ending in a separator.
    Friend ReadOnly Property StoragePath() As String
        Get
            Return Path.Combine(App.DataFolder, Fld_id) & Path.DirectorySeparatorChar
        End Get
    End Property
End Class

' A record set: MoveFirst and MoveNext return the position while on a record, -1 past the end.
Public Class Documents
    <XmlElement("Document")> Public Items As New List(Of Document)
    Private position As Integer = -1
    <XmlIgnore> Friend Folder As Folder

    Public ReadOnly Property RecordCount() As Integer
        Get
            Return Items.Count
        End Get
    End Property

    Public ReadOnly Property Document() As Document
        Get
            Return Items(position)
        End Get
    End Property

    Public Function MoveFirst() As Integer
        position = 0
        Return If(Items.Count > 0, 0, -1)
    End Function

    Public Function MoveNext() As Integer
        position += 1
        Return If(position < Items.Count, position, -1)
    End Function

    ' A new record in the open folder; it is written to manager.xml by its Flush.
    Public Function Add(ByVal Descript As String, ByVal type As String, ByVal Location As String, ByVal Source As String) As Document
        Dim last As Integer = 0
        For Each f As Folder In Folder.App.AllFolders.Folders
            For Each d As Document In f.Documents.Items
                last = Math.Max(last, CInt(d.doc_id))
            Next
        Next
        Dim doc As New Document With {.doc_id = last + 1, .Visible_id = last + 1, .type = type, .Descript = Descript,
            .Location = Location, .Source = Source, .Createdate = Now.ToString("yyyy-MM-dd"),
            .LocalFormatCreatedatetime = Now.ToString("g"), .Folder = Folder}
        Items.Add(doc)
        Return doc
    End Function
End Class

Public Class Document
    Public doc_id, type, Descript, Visible_id, Source, Location As String
    Public Createdate, Session, LocalFormatCreatedatetime As String
    Public mag_power As String = "1"
    Public PixPerMM As Double = 10
    ' "T" when the user selected the document in the host's list.
    Public Selected As String = "F"
    <XmlIgnore> Friend Folder As Folder

    Public ReadOnly Property AbsLocation() As String
        Get
            Return Folder.StoragePath & Location
        End Get
    End Property

    Public ReadOnly Property Src_ste_nm() As String
        Get
            Return Folder.Src_ste_nm
        End Get
    End Property

    Public Function GetProperty(ByVal name As String) As String
        Return If(name = "SELECTED", Selected, "")
    End Function

    Public Sub GetPixPerMM(ByRef x As Double, ByRef y As Double, ByRef xErr As Double, ByRef yErr As Double)
        x = PixPerMM
        y = PixPerMM
        xErr = 0
        yErr = 0
    End Sub

    ' Writes the stored picture as JPEG; False when it can't be read as a picture.
    Public Function ExportImg(ByVal target As String) As Boolean
        Return Export(target, ImageFormat.Jpeg, Nothing)
    End Function

    Public Function ExportImgNoCompTif(ByVal target As String) As Boolean
        Dim params As New EncoderParameters(1)
        params.Param(0) = New EncoderParameter(Encoder.Compression, CLng(EncoderValue.CompressionNone))
        Return Export(target, ImageFormat.Tiff, params)
    End Function

    ' The picture is drawn onto a 24-bit bitmap first, as Mono can't write an indexed (e.g.
    ' greyscale) one as TIFF; a target file that fails to be written is removed.
    Private Function Export(ByVal target As String, ByVal format As ImageFormat, ByVal params As EncoderParameters) As Boolean
        Dim opened As Boolean = False
        Try
            Using source As New FileStream(AbsLocation, FileMode.Open, FileAccess.Read), img As Image = Image.FromStream(source), bmp As New Bitmap(img.Width, img.Height, PixelFormat.Format24bppRgb)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.DrawImage(img, 0, 0, img.Width, img.Height)
                End Using
                Using fs As New FileStream(target, FileMode.Create)
                    opened = True
                    bmp.Save(fs, Array.Find(ImageCodecInfo.GetImageEncoders(), Function(c) c.FormatID = format.Guid), params)
                End Using
            End Using
            Return True
        Catch ex As Exception
            If opened Then File.Delete(target)
            Console.Error.WriteLine("Export of document " & doc_id & " failed: " & ex.Message)
            Return False
        End Try
    End Function

    Public Sub Flush()
        Folder.App.Save()
    End Sub
End Class

Public Class ManagerEvents
    Public QuittingCalled As Boolean

    Public Sub Quitting()
        QuittingCalled = True
        Console.WriteLine("Quitting")
    End Sub
End Class
