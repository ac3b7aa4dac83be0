''' <summary>
''' Holds one document's identifier, description, type and absolute location; the constructor fills
''' every field except the location.
''' </summary>
Class Document
    Public AbsLocation As String
    Public Descript As String
    Public Doc_id As String
    Public Type As String
    Public Sub New(ByVal DocID As String, ByVal Description As String, ByVal Doc_type As String)
        Doc_id = DocID
        Descript = Description
        Type = Doc_type
    End Sub
End Class
