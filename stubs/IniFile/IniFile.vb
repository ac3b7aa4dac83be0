' Stand-in for the IniFile library that NordaTo reads settings.ini with: only the members it calls.
' GetKeys parses the file's "[section]" and "key=value" lines.
Public Class IniFile
    Private _path As String
    Private _caseSensitive As Boolean

    Public Sub New(ByVal path As String, ByVal caseSensitive As Boolean)
        _path = path
        _caseSensitive = caseSensitive
    End Sub

    ' The entries of one section in file order; empty when the file or the section is missing.
    Public Function GetKeys(ByVal section As String) As ArrayList
        Dim keys As New ArrayList
        If Not IO.File.Exists(_path) Then Return keys
        Dim inSection As Boolean = False
        For Each line As String In IO.File.ReadAllLines(_path)
            line = line.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                inSection = String.Compare(line.Substring(1, line.Length - 2).Trim(), section, Not _caseSensitive) = 0
            ElseIf inSection AndAlso line.Contains("=") AndAlso Not line.StartsWith(";") Then
                Dim i As Integer = line.IndexOf("=")
                keys.Add(New IniKey(line.Substring(0, i).Trim(), line.Substring(i + 1).Trim()))
            End If
        Next
        Return keys
    End Function
End Class

Public Class IniKey
    Public Name As String
    Public Value As String

    Public Sub New(ByVal name As String, ByVal value As String)
        Me.Name = name
        Me.Value = value
    End Sub
End Class
