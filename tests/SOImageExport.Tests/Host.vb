<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Test helper: plays the host's part on a temporary copy of the host stand-in's sample (a SoManager
' handed the host's objects, %temp% set), and fills the options dialog in as a user would.
Public Class Host
    Public ReadOnly Dir, DataDir, Out As String
    Public ReadOnly App As DocumentManager.Application
    Public ReadOnly Events As New DocumentManager.ManagerEvents
    Public ReadOnly Manager As New SOImageExport.SoManager

    Public Sub New()
        Dir = Sample.TempDir()
        DataDir = Sample.CopySample(Path.Combine(Dir, "data"))
        Out = Directory.CreateDirectory(Path.Combine(Dir, "out")).FullName
        Environment.SetEnvironmentVariable("temp", Directory.CreateDirectory(Path.Combine(Dir, "temp")).FullName)
        App = DocumentManager.Application.Load(DataDir)
        Manager.SetCallback(Events, App)
    End Sub

    Public Sub Fill(ByVal form As SOImageExport.frmOption)
        form.tbPath.Text = Out
        form.tbVISIDPrefix.Text = "V"
        form.tbSIDPrefix.Text = "S"
        form.tempPath = Dir & Path.DirectorySeparatorChar
    End Sub

    Public Function Options() As SOImageExport.frmOption
        Dim form As New SOImageExport.frmOption
        Fill(form)
        Return form
    End Function

    ' The call NewDoc makes once the options dialog is accepted.
    Public Function Export(ByVal form As SOImageExport.frmOption, Optional ByVal folders() As String = Nothing) As SOImageExport.SOExport
        Dim exporter As New SOImageExport.SOExport
        exporter.ExportImage(form.FileLocation, form.cbAnnotation.Checked, If(form.rbDesc.Checked, 1, 0), form.rbSelected.Checked, form.cbPeer.Checked, form, folders)
        Return exporter
    End Function

    ' The exported files, relative to the save location, with "/" between names.
    Public Function Exported() As String()
        Return Directory.GetFiles(Out, "*", SearchOption.AllDirectories).Select(Function(f) f.Substring(Out.Length + 1)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    Public Function Log() As String
        Return File.ReadAllText(Directory.GetFiles(Dir, "SOImageExportLog(*).JSON").Single())
    End Function

    ' NewDoc as the host calls it, with its dialogs answered OK and the options filled in.
    Public Function NewDoc(ByVal params As String, Optional ByVal check As Action(Of SOImageExport.frmOption) = Nothing) As List(Of String)
        Using driver As New ModalDriver
            driver.Fill = Sub(f)
                              If TypeOf f Is SOImageExport.frmOption Then
                                  Fill(f)
                                  If check IsNot Nothing Then check(f)
                              End If
                          End Sub
            Manager.NewDoc("", App.AllFolders.Folder, params)
            Return driver.Seen
        End Using
    End Function
End Class
