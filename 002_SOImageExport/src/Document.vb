' Holds one document's identifier, description and type strings, set together by the constructor;
' AbsLocation is left unset here.
Imports StoredObjectAPI
Imports Microsoft.Office.Interop
Imports LEADTOOLS.ImageProcessing
Imports SOAnnTools


Class Document
    Public Doc_id As String
    Public Descript As String
    Public Type As String
    Public AbsLocation As String
    Public Sub New(ByVal DocID As String, ByVal Description As String, ByVal Doc_type As String)
        Doc_id = DocID
        Descript = Description
        Type = Doc_type
    End Sub
End Class
