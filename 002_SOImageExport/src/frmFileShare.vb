''' <summary>
''' Shares an exported folder on the web service: the link is sent to the addresses typed in and
''' shown here.
''' </summary>
Public Class frmFileShare
    Dim UserName As String
    Dim Password As String
    Dim Folder As String
    Dim FAWAPI As New FAWS.FAWAPI

    ' Folder starts below the user's own folder, e.g. "\Site (1)\Name (12)\".
    Public Sub initialize(ByVal UserName As String, ByVal Password As String, ByVal Folder As String)
        Me.UserName = UserName
        Me.Password = Password
        Me.Folder = Folder
        lblFolder.Text = "Folder: " & Folder
    End Sub

    Private Sub btnShare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShare.Click
        Try
            Dim aLoginResult As FAWS.LoginResult = FAWAPI.Login(0, UserName, Password, Nothing, Nothing)
            If aLoginResult.ErrorMessage <> "" Then
                tbResult.Text = aLoginResult.ErrorMessage
                Exit Sub
            End If
            Dim Items(0) As FAWS.ItemDetails
            Items(0) = New FAWS.ItemDetails
            Items(0).Path = "\" & UserName & Folder
            Items(0).Type = "folder"
            Dim aResult As FAWS.SendElinkListResult = FAWAPI.SendItemsELinkWithDefaults(aLoginResult.Token, Items, tbEmail.Text, "Y", "")
            If aResult.ErrorMessage <> "" Then
                tbResult.Text = aResult.ErrorMessage
            Else
                tbResult.Text = ""
                For Each aLink As FAWS.ElinkDetails In aResult.ElinksDetails
                    tbResult.AppendText(aLink.EmailAddress & " " & aLink.URL & vbCrLf)
                Next
            End If
        Catch ex As Exception
            tbResult.Text = ex.Message
        End Try
    End Sub
End Class
