''' <summary>
''' Asks for the specialty folder that web exports go under; an empty answer leaves it out.
''' </summary>
Public Class frmSelSpecialty
    Dim theForm As frmOption

    Public Sub Initialize(ByVal theForm As frmOption)
        Me.theForm = theForm
        tbSpecialty.Text = theForm.aSpecialty
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        theForm.aSpecialty = tbSpecialty.Text
        Me.Close()
    End Sub
End Class
