''' <summary>
''' The work of DoAction "Open", run on its own thread: opens the document's stored file with the
''' program the system associates with it.
''' </summary>
Public Class ThreadStuff
    Public Doc As Object
    Public action As String
    Public params As String

    Public Sub doWork()
        Try
            ' Windows opens a file with its associated program; elsewhere xdg-open does that.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start("xdg-open", """" & Doc.AbsLocation & """")
            Else
                Process.Start(Doc.AbsLocation)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Open")
        End Try
    End Sub
End Class
