' The rules the export's names rest on.
Public Class RuleTests
    ''' <summary>
    ''' Calls a non-public instance method of a fresh SOExport by name; args must match that
    ''' method's parameters.
    ''' </summary>
    Private Shared Function Private_(ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return GetType(SOImageExport.SOExport).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New SOImageExport.SOExport, args)
    End Function

    <Fact>
    Public Sub SidIsTheTextAfterTheFirstHash()
        ' The prefix is joined to the digits after the '#', and the result ends in a space. For
        ' "Name #123,x" with "S" the digits stop at the comma, giving "S123 ".
        Assert.Equal("S123 ", Private_("getSID", "Name #123,x", "S"))
        Assert.Equal("S7 ", Private_("getSID", "Name #7 more", "S"))
        Assert.Equal("", Private_("getSID", "Name", "S"))
        Assert.Equal("", Private_("getSID", "#12", "S"))
        Dim host As New Host
        ' The open folder's description comes back without its " #123" part.
        Assert.Equal("Smith John", Private_("getFolderDescriptNoSid", host.App.AllFolders.Folder, host.Options()))
    End Sub

    <Fact>
    Public Sub NamesAndPathsAreCleaned()
        ' Each listed special character becomes a space, and the leading spaces, the dot and the
        ' trailing space are removed.
        Assert.Equal("a b c d e f g h i j k l m", Private_("fixName", "  .a#b%c&d*e|f/g\h:i""j<k>l?m "))
        ' Inner doubled backslashes collapse to one, while the leading UNC "\\" is kept, even when
        ' it is the whole string.
        Assert.Equal("\\srv\a\b", Private_("FixDoubleBackslashIssue", "\\srv\a\\b"))
        Assert.Equal("\\", Private_("FixDoubleBackslashIssue", "\\"))
    End Sub

    <Fact>
    Public Sub CopyFileWrapsTakenNames()
        Dim dir As String = Sample.TempDir()
        Dim source As String = Path.Combine(dir, "s.jpg")
        File.WriteAllText(source, "x")
        Dim target As String = Path.Combine(dir, "a.jpg")
        Dim exporter As New SOImageExport.SOExport
        ' copyFile takes the name ByRef and changes it when the target is taken. The second copy
        ' finds a.jpg and uses a(0).jpg; the third finds both and appends (1) to a(0).
        For Each expected As String In {"a.jpg", "a(0).jpg", "a(0)(1).jpg"}
            Dim name As String = target
            exporter.copyFile(source, name)
            Assert.Equal(Path.Combine(dir, expected), name)
            Assert.True(File.Exists(name))
        Next
    End Sub
End Class
