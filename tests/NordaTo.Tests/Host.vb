Imports Microsoft.Win32

' Test helper: what the program sets up before frmMain loads, on a temporary settings folder.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Host
    Public Function TempDir() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "nordato-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ' Registered already, as on every start after the first (else the form would end the run).
    Public Function OpenForm(ByVal settingsDir As String) As NordaTo.frmMain
        Registry.ClassesRoot.CreateSubKey("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}\LocalServer32").Close()
        NordaTo.mdlMain.aPath = settingsDir & "/"
        Dim f As New NordaTo.frmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Sub CloseForm(ByVal f As NordaTo.frmMain)
        f.btnExit.PerformClick()
        Application.DoEvents()
    End Sub
End Module
