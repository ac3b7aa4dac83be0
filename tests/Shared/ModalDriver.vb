' Test helper: answers the modal dialogs the code under test opens (message boxes, folder
' browser, the plug-ins' own dialogs) by clicking their OK button, and records what they said.
Public Class ModalDriver
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public Answer As String = "OK"
    ' Runs on a dialog before it is answered, to fill in its controls the way a user would.
    Public Fill As Action(Of Form)
    Private WithEvents tick As New Timer With {.Interval = 300}

    Public Sub New()
        tick.Start()
    End Sub

    Private Sub tick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tick.Tick
        For Each f As Form In New ArrayList(Application.OpenForms)
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim said As String = f.Text
            ' Mono's message box paints its text itself: read it from the form's field.
            Dim text As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If text IsNot Nothing Then said &= " | " & text.GetValue(f)
            For Each c As Control In AllControls(f)
                If TypeOf c Is Label Then said &= " | " & c.Text
            Next
            Seen.Add(said)
            If Fill IsNot Nothing Then Fill(f)
            For Each c As Control In AllControls(f)
                If TypeOf c Is Button AndAlso c.Text = Answer Then CType(c, Button).PerformClick() : Exit For
            Next
        Next
    End Sub

    Private Shared Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each c As Control In parent.Controls
            found.Add(c)
            found.AddRange(AllControls(c))
        Next
        Return found
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tick.Stop()
    End Sub
End Class
