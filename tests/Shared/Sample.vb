' Test helper: a temporary copy of the host stand-in's sample data folder (manager.xml and the
' folders' files), so each test works on its own.
Public Module Sample
    Public Function TempDir() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "plugin-test-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    Public Function CopySample(ByVal target As String) As String
        Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample")
        For Each file As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim copy As String = Path.Combine(target, file.Substring(source.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(copy))
            IO.File.Copy(file, copy)
        Next
        Return target
    End Function

    ' Runs the Windows message loop until the condition holds or the time is up.
    Public Function PumpUntil(ByVal condition As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return True
    End Function
End Module
