Imports System.Text.RegularExpressions
Public Class IISettings
    Dim _fileLocation As String

    ''' <summary>
    ''' A missing file is created empty, so later reads never fail for lack of a file.
    ''' </summary>
    Public Sub New(ByVal fileLocation)
        _fileLocation = fileLocation
        If Not IO.File.Exists(_fileLocation) Then
            'file doesn't exist create it
            IO.File.Create(_fileLocation).Close()
        End If
    End Sub

    'get the value, if it doesn't exist return default value
    Public Function getValue(ByVal key As String, ByVal defaultValue As String) As String
        Dim iniData As String = IO.File.ReadAllText(_fileLocation)
        Dim keyValue As Match
        Dim exp As String
        ' The key is used as a regular expression, so characters such as . or [ in it act as
        ' pattern syntax. The first line that starts with the key wins, and sections are ignored.
        exp = "(?m)^" & key & "=.*"
        Dim reg As New Regex(exp)
        keyValue = reg.Match(iniData)
        If (keyValue.Success) Then
            ' ".*" stops before LF but keeps the CR of a CRLF line, so the CR is trimmed here.
            Return keyValue.Value.Replace(key & "=", "").TrimEnd(ControlChars.Cr)
        Else
            Return defaultValue
        End If
    End Function

    Public Sub saveValue(ByVal key As String, ByVal value As String)
        Dim iniData = IO.File.ReadAllText(_fileLocation)
        Dim keyValue As Match
        Dim exp = "(?m)^" & key & "=.*"
        Dim reg As New Regex(exp)
        keyValue = reg.Match(iniData)
        If (keyValue.Success) Then
            'key already exists replace value
            iniData = iniData.Remove(keyValue.Index, keyValue.Length).Insert(keyValue.Index, key & "=" & value)
        Else
            'key doesn't exist, append
            If iniData <> "" AndAlso Not iniData.EndsWith(vbLf) Then
                ' This puts the appended pair on its own line. An empty file gets no leading
                ' newline.
                iniData += vbCrLf
            End If
            iniData += key & "=" & value
        End If
        IO.File.WriteAllText(_fileLocation, iniData)
    End Sub

End Class
