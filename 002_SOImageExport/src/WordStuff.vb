' Removes the passwords from a Word document in place: it opens the file with its passwords, saves
' an unprotected copy beside it, deletes the original and renames the copy to the original name.
Imports Microsoft.Office.Interop.Word


Public Class WordStuff


    Public Function doWork(ByVal theNewFile)

        Dim WordApp As New Microsoft.Office.Interop.Word.Application
        Dim WordDoc As Microsoft.Office.Interop.Word.Document
        Dim FileName As String
        Dim bits() As String


        Try
            WordDoc = WordApp.Documents.Open(theNewFile, PasswordDocument:="SOSPASSWORD", WritePasswordDocument:="SOSPASSWORDW")
            With WordDoc
                .SaveAs(theNewFile + "temp", Password:="", WritePassword:="")
                .Close()
            End With
            WordDoc = Nothing
        Finally
            ' Quit sits in Finally so Word shuts down even if opening or saving throws.
            WordApp.Quit()
        End Try
        WordApp = Nothing
        System.IO.File.Delete(theNewFile)
        bits = theNewFile.Split("\")
        ' RenameFile takes a bare file name, so only the segment after the last backslash is
        ' passed.
        My.Computer.FileSystem.RenameFile(theNewFile + "temp", bits(bits.Length - 1))
        Return theNewFile

    End Function

End Class
