' Stand-in for the web file-sharing service that FAWS.FAWAPI calls: SOAP 1.1 over HTTP on
' 127.0.0.1, answering only the operations the project calls (Login, CreateFolder, UploadFile,
' AppendChunk, SendItemsELinkWithDefaults). Its sign-in is not rebuilt: one user and password,
' given at start, get a new token. The service's "\user\..." paths are kept under a storage folder.
'   FAServer.exe <port> <storage folder> <user> <password>
Module Server
    Const Ns As String = "http://api.filesanywhere.com/"
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Dim Storage, User, Password, Prefix As String
    ReadOnly Tokens As New HashSet(Of String)
    Dim Shares As Integer = 0

    Sub Main(ByVal args() As String)
        Prefix = "http://127.0.0.1:" & args(0) & "/"
        Storage = Directory.CreateDirectory(args(1)).FullName
        User = args(2)
        Password = args(3)
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add(Prefix)
        listener.Start()
        Console.WriteLine("Listening on " & Prefix)
        Do
            Dim context As Net.HttpListenerContext = listener.GetContext()
            Dim request As New XmlDocument
            request.Load(context.Request.InputStream)
            Dim call_ As XmlElement = request.GetElementsByTagName("Body", SoapNs)(0).FirstChild
            Dim result As Dictionary(Of String, Object)
            Try
                result = Answer(call_)
            Catch ex As Exception
                result = New Dictionary(Of String, Object) From {{"ErrorMessage", ex.Message}}
            End Try
            Console.WriteLine(call_.LocalName & ": " & If(result("ErrorMessage"), "ok"))
            context.Response.ContentType = "text/xml; charset=utf-8"
            Using writer As XmlWriter = XmlWriter.Create(context.Response.OutputStream)
                writer.WriteStartElement("soap", "Envelope", SoapNs)
                writer.WriteStartElement("Body", SoapNs)
                writer.WriteStartElement(call_.LocalName & "Response", Ns)
                writer.WriteStartElement(If(call_.LocalName = "SendItemsELinkWithDefaults", "SendElinkResult", call_.LocalName & "Result"), Ns)
                Write(writer, result)
                writer.WriteEndDocument()
            End Using
            context.Response.Close()
        Loop
    End Sub

    ' Elements in the order given; a list of dictionaries becomes an array of ElinkDetails.
    Private Sub Write(ByVal writer As XmlWriter, ByVal values As Dictionary(Of String, Object))
        For Each pair As KeyValuePair(Of String, Object) In values
            writer.WriteStartElement(pair.Key, Ns)
            If TypeOf pair.Value Is List(Of Dictionary(Of String, Object)) Then
                For Each item As Dictionary(Of String, Object) In pair.Value
                    writer.WriteStartElement("ElinkDetails", Ns)
                    Write(writer, item)
                    writer.WriteEndElement()
                Next
            ElseIf TypeOf pair.Value Is Boolean Then
                writer.WriteString(If(pair.Value, "true", "false"))
            ElseIf pair.Value IsNot Nothing Then
                writer.WriteString(pair.Value)
            End If
            writer.WriteEndElement()
        Next
    End Sub

    Private Function Arg(ByVal call_ As XmlElement, ByVal name As String) As String
        Dim node As XmlNode = call_.Item(name, Ns)
        Return If(node Is Nothing, "", node.InnerText)
    End Function

    ' A service path ("\user\a\b") as a local path under the storage folder; only the user's own.
    Private Function Local(ByVal servicePath As String) As String
        Dim parts() As String = servicePath.Split({"\"c}, StringSplitOptions.RemoveEmptyEntries)
        If parts.Length = 0 OrElse parts(0) <> User OrElse Array.Exists(parts, Function(p) p = "..") Then Throw New Exception("Access denied: " & servicePath)
        Return Path.Combine(Storage, String.Join(Path.DirectorySeparatorChar, parts))
    End Function

    Private Function Answer(ByVal call_ As XmlElement) As Dictionary(Of String, Object)
        If call_.LocalName = "Login" Then
            If Arg(call_, "UserName") <> User OrElse Arg(call_, "Password") <> Password Then
                Return New Dictionary(Of String, Object) From {{"ErrorMessage", "Invalid user name or password."}}
            End If
            Dim token As String = Guid.NewGuid().ToString("N")
            Tokens.Add(token)
            Return New Dictionary(Of String, Object) From {{"ErrorMessage", ""}, {"Token", token}}
        End If
        If Not Tokens.Contains(Arg(call_, "Token")) Then
            Return New Dictionary(Of String, Object) From {{"ErrorMessage", "Invalid token."}}
        End If
        Select Case call_.LocalName
            Case "CreateFolder"
                ' An empty Path is the user's own folder.
                Dim parent As String = Arg(call_, "Path")
                Dim folder As String = Path.Combine(Local(If(parent = "", "\" & User, parent)), Arg(call_, "NewFolderName"))
                If Directory.Exists(folder) Then Return New Dictionary(Of String, Object) From {{"ErrorMessage", "Folder already exists."}, {"FolderCreated", False}}
                Directory.CreateDirectory(folder)
                Return New Dictionary(Of String, Object) From {{"ErrorMessage", ""}, {"FolderCreated", True}}
            Case "UploadFile"
                File.WriteAllBytes(Local(Arg(call_, "Path")), Convert.FromBase64String(Arg(call_, "FileData")))
                Return New Dictionary(Of String, Object) From {{"ErrorMessage", ""}, {"Uploaded", True}}
            Case "AppendChunk"
                ' BytesRead bytes of the chunk are written at Offset.
                Using fs As New FileStream(Local(Arg(call_, "Path")), FileMode.OpenOrCreate)
                    fs.Position = CLng(Arg(call_, "Offset"))
                    fs.Write(Convert.FromBase64String(Arg(call_, "ChunkData")), 0, CInt(Arg(call_, "BytesRead")))
                End Using
                Return New Dictionary(Of String, Object) From {{"ErrorMessage", ""}, {"ChunkAppended", True}}
            Case "SendItemsELinkWithDefaults"
                Dim links As New List(Of Dictionary(Of String, Object))
                For Each item As XmlElement In call_.Item("ELinkItems", Ns).ChildNodes
                    Dim target As String = Local(Arg(item, "Path"))
                    If Not Directory.Exists(target) AndAlso Not File.Exists(target) Then Throw New Exception("No such item: " & Arg(item, "Path"))
                    Shares += 1
                    Dim url As String = Prefix & "share/" & Shares
                    ' No e-mail is sent to the recipients, unlike the service's eLink sending;
                    ' each link is only appended, tab-separated, as a line of shares.txt in the
                    ' storage folder and returned in the answer.
                    File.AppendAllText(Path.Combine(Storage, "shares.txt"), url & vbTab & Arg(item, "Type") & vbTab & Arg(item, "Path") & vbTab & Arg(call_, "RecipientsEmailAddresses") & vbLf)
                    links.Add(New Dictionary(Of String, Object) From {{"URL", url}, {"EmailAddress", Arg(call_, "RecipientsEmailAddresses")}})
                Next
                Return New Dictionary(Of String, Object) From {{"ErrorMessage", ""}, {"ELinkSent", True}, {"ElinksDetails", links}}
        End Select
        Return New Dictionary(Of String, Object) From {{"ErrorMessage", "Operation not supported: " & call_.LocalName}}
    End Function
End Module
