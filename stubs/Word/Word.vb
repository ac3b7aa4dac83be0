' Stand-in for the Microsoft Word interop (Microsoft.Office.Interop.Word): the word processor is
' not rebuilt. Only the members WordStuff calls: opening a document and saving a copy of it.
Namespace Microsoft.Office.Interop.Word
    Public Class Application
        Public ReadOnly Documents As New Documents

        Public Sub Quit()
        End Sub
    End Class

    Public Class Documents
        ' The passwords are taken as given: the stand-in reads no protection.
        Public Function Open(ByVal FileName As String, Optional ByVal PasswordDocument As String = "", Optional ByVal WritePasswordDocument As String = "") As Document
            If Not IO.File.Exists(FileName) Then Throw New IO.FileNotFoundException("Word could not open the document.", FileName)
            Return New Document With {.FullName = FileName}
        End Function
    End Class

    Public Class Document
        Public FullName As String

        ' Writes a copy of the opened document under the new name, without passwords.
        Public Sub SaveAs(ByVal FileName As String, Optional ByVal Password As String = "", Optional ByVal WritePassword As String = "")
            IO.File.Copy(FullName, FileName, True)
        End Sub

        Public Sub Close()
        End Sub
    End Class
End Namespace
