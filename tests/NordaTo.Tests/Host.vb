Imports System.Runtime.Serialization.Formatters.Soap

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Test helper: plays the host's part as the host stand-in does, on a temporary copy of its sample:
' NordaTo registered, its settings folder (from %public%) made, a SoManager handed the host's objects.
Public Class Host
    Public ReadOnly DataDir As String
    Public ReadOnly App As DocumentManager.Application
    Public ReadOnly Events As New DocumentManager.ManagerEvents
    Public ReadOnly Manager As NordaTo.SoManager
    Public ReadOnly Watched As String

    Public Sub New()
        Registry.ClassesRoot.CreateSubKey("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}\LocalServer32").Close()
        Dim dir As String = Sample.TempDir()
        DataDir = Sample.CopySample(Path.Combine(dir, "data"))
        Watched = Directory.CreateDirectory(Path.Combine(dir, "watched")).FullName
        App = DocumentManager.Application.Load(DataDir)
        Environment.SetEnvironmentVariable("public", dir)
        NordaTo.mdlMain.Main()
        Directory.CreateDirectory(NordaTo.mdlMain.SettingsFolder)
        Manager = New NordaTo.SoManager
        Manager.SetCallback(Events, App)
    End Sub

    ' The watch-folder list as Save writes it.
    Public Sub SaveFolderList(ByVal ParamArray folders() As String)
        Using fs As New FileStream(NordaTo.mdlMain.SettingsFolder & "ImageImportData.xml", FileMode.Create)
            Call New SoapFormatter().Serialize(fs, New ArrayList(folders))
        End Using
    End Sub

    ' Opens the utility as the host does, through NewDoc.
    Public Function OpenUtility() As NordaTo.frmMain
        Manager.NewDoc("", App.AllFolders.Folder, "")
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of NordaTo.frmMain)().Single()
    End Function

    ' Exit, then disposed, so the next NewDoc loads a new default instance as a new process would.
    Public Shared Sub CloseUtility(ByVal f As NordaTo.frmMain)
        f.btnExit.PerformClick()
        f.Dispose()
        Application.DoEvents()
    End Sub

    ' The documents of the open folder as the host has them on disk.
    Public Function StoredDocuments() As List(Of DocumentManager.Document)
        Return DocumentManager.Application.Load(DataDir).AllFolders.Folder.Documents.Items
    End Function
End Class
