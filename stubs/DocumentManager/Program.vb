' Stand-in for the document-manager host program: plays the host's part for one plug-in.
'   DocumentManager.exe <NordaTo|SOImageExport> <data folder> <newdoc [params] | print <doc_id> | open <doc_id>>
' It creates the plug-in's SoManager, hands it the host's objects, performs the action and prints
' what the call returned, then runs the plug-in's windows until a line (or the end) comes on
' standard input or none is open any more, and quits the plug-in as the host does on its own exit.
Module Program
    Const APPQUITTING As Integer = 8

    Function Main(ByVal args() As String) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: DocumentManager.exe <NordaTo|SOImageExport> <data folder> <newdoc [params] | print <doc_id> | open <doc_id>>")
            Return 2
        End If
        Dim app As Application = Application.Load(args(1))
        Dim param As String = If(args.Length > 3, args(3), "")
        Dim manager As Object = CreateObject(args(0) & ".SoManager")
        manager.SetCallback(New ManagerEvents, app)
        Dim result As Object
        Select Case args(2)
            Case "newdoc"
                result = manager.NewDoc("", app.AllFolders.Folder, param)
            Case "print"
                result = manager.DoAction(app.FindDocument(param), "Print", "")
            Case "open"
                result = manager.DoAction(app.FindDocument(param), "Open", "")
            Case Else
                Console.Error.WriteLine("unknown action " & args(2))
                Return 2
        End Select
        Console.WriteLine(args(2) & " returned " & result)

        Dim ended As Boolean = False
        Dim reader As New Threading.Thread(Sub()
                                               Console.In.ReadLine()
                                               ended = True
                                           End Sub)
        reader.IsBackground = True
        reader.Start()
        Do While Not ended AndAlso OpenForms() > 0
            Pump(100)
        Loop
        manager.HandleEvent(APPQUITTING, 0)
        Dim quitAt As Date = Now.AddSeconds(3)
        Do While Now < quitAt AndAlso OpenForms() > 0
            Pump(100)
        Loop
        Return 0
    End Function

    Private Function OpenForms() As Integer
        Return System.Windows.Forms.Application.OpenForms.Count
    End Function

    Private Sub Pump(ByVal milliseconds As Integer)
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(milliseconds)
    End Sub
End Module
