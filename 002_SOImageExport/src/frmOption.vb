''' <summary>
''' The export options dialog that SoManager.NewDoc shows and SOExport reads: what to export, how to
''' name and stamp it, and where to send it, with the web service's sign-in.
''' </summary>
Public Class frmOption
    Public Token As String = ""
    Public anError As String = ""
    ' Set by frmSelSpecialty; empty leaves the specialty level out of the web paths.
    Public aSpecialty As String = ""
    ' Ends in a separator, so file names are appended directly.
    Public tempPath As String = IO.Path.GetTempPath()
    Public LoginResult As FAWS.LoginResult
    Dim FAWAPI As New FAWS.FAWAPI

    Public ReadOnly Property FileLocation() As String
        Get
            Return tbPath.Text
        End Get
    End Property

    Public ReadOnly Property VISIDPrefix() As String
        Get
            Return tbVISIDPrefix.Text
        End Get
    End Property

    Public ReadOnly Property SIDPrefix() As String
        Get
            Return tbSIDPrefix.Text
        End Get
    End Property

    Public ReadOnly Property UserName() As String
        Get
            Return tbUserName.Text
        End Get
    End Property

    Public ReadOnly Property Password() As String
        Get
            Return tbPassword.Text
        End Get
    End Property

    ''' <summary>
    ''' Signs in to the web service. On success Token holds the session token; on a refusal Token
    ''' stays empty and LoginResult.ErrorMessage says why; on a failed call anError holds the message.
    ''' </summary>
    Public Sub ConnectToFA()
        Try
            LoginResult = FAWAPI.Login(0, UserName, Password, Nothing, Nothing)
            Token = LoginResult.Token
        Catch ex As Exception
            anError = ex.Message
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Login")
        End Try
    End Sub
End Class
