' The rules the import rests on: the caption's StampContent bits, the ini settings file and the
' hand-read SOAP folder list.
Public Class RuleTests
    ''' <summary>
    ''' StampContent is read as a bit mask: 3 (bits 1 and 2) gives the open folder's description and
    ''' then its id in parentheses, with a trailing space. 12 (bits 4 and 8) gives only a dd/dd/dddd
    ''' dd:dd time stamp and the user text. 0 gives an empty caption.
    ''' </summary>
    <Fact>
    Public Sub TitleFollowsStampContentBits()
        ' The Host is built first so that getTitle has an open folder and a user to read from.
        Dim host As New Host
        Dim f As New NordaTo.frmMain
        ' StampContent is a shared module field, so each assignment changes what the next getTitle
        ' call on the same form returns.
        NordaTo.mdlMain.StampContent = 3
        Assert.Equal("Smith John #123 (1001) ", f.getTitle())
        NordaTo.mdlMain.StampContent = 12
        Assert.Matches("^\d\d/\d\d/\d{4} \d\d:\d\d Dr Test$", f.getTitle())
        NordaTo.mdlMain.StampContent = 0
        Assert.Equal("", f.getTitle())
        NordaTo.mdlMain.StampContent = 15
        ' Once the folder is closed the caption is empty, even with all four bits set.
        host.App.AllFolders.Folder.IsOpen = False
        Assert.Equal("", f.getTitle())
    End Sub

    <Fact>
    Public Sub IniSettingsCreateReadReplaceAndAppend()
        Dim file As String = Path.Combine(Sample.TempDir(), "imageImport.ini")
        ' Constructing IISettings creates the file when it does not exist.
        Dim settings As New NordaTo.IISettings(file)
        Assert.True(IO.File.Exists(file))
        ' A key that is absent returns the default it is given.
        Assert.Equal("5", settings.getValue("DefaultSaveFormat", "5"))
        settings.saveValue("StampContent", "3")
        settings.saveValue("AutoLaunchIImport", "True")
        ' Saving a key that is already present rewrites its line where it stands, and a new key is
        ' appended. After these three calls the file holds StampContent=7 and then
        ' AutoLaunchIImport=True.
        settings.saveValue("StampContent", "7")
        Assert.Equal({"StampContent=7", "AutoLaunchIImport=True"}, IO.File.ReadAllLines(file))
        ' The file is rewritten behind the object's back, and the next getValue sees the new text,
        ' so values are read from the file on each call.
        IO.File.WriteAllText(file, "DefaultSaveQuality=20" & vbCrLf & "X=1")
        Assert.Equal("20", settings.getValue("DefaultSaveQuality", "-3"))
        ' A key that ends another key's name reads and replaces only its own line.
        IO.File.WriteAllText(file, "NoStampContent=1" & vbCrLf & "StampContent=2")
        Assert.Equal("2", settings.getValue("StampContent", "15"))
        settings.saveValue("StampContent", "4")
        Assert.Equal({"NoStampContent=1", "StampContent=4"}, IO.File.ReadAllLines(file))
    End Sub

    ' ReadFolderList follows href references, keeps xsi:null items as Nothing and stops at _size.
    <Fact>
    Public Sub FolderListFollowsReferencesAndNullItems()
        ' The ArrayList ref-1 points its _items at array ref-2. That array's first item refers to
        ' string ref-3, its second is xsi:null, its third is inline and its fourth lies beyond
        ' _size 3.
        Dim xml As String = "<SOAP-ENV:Envelope xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:SOAP-ENV=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:SOAP-ENC=""http://schemas.xmlsoap.org/soap/encoding/"" xmlns:a1=""http://schemas.microsoft.com/clr/ns/System.Collections""><SOAP-ENV:Body>" &
            "<a1:ArrayList id=""ref-1""><_items href=""#ref-2""/><_size>3</_size></a1:ArrayList>" &
            "<SOAP-ENC:Array id=""ref-2""><item href=""#ref-3""/><item xsi:null=""1""/><item>C:\b</item><item>C:\unused</item></SOAP-ENC:Array>" &
            "<SOAP-ENC:string id=""ref-3"">C:\a</SOAP-ENC:string></SOAP-ENV:Body></SOAP-ENV:Envelope>"
        ' ReadFolderList is a non-public instance method, so it is reached through reflection.
        Dim read As Reflection.MethodInfo = GetType(NordaTo.frmMain).GetMethod("ReadFolderList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim list As ArrayList = read.Invoke(New NordaTo.frmMain, {New MemoryStream(Text.Encoding.UTF8.GetBytes(xml))})
        ' Tracing the XML gives ref-3's text, then Nothing, then the inline item; the fourth item
        ' is dropped by _size.
        Assert.Equal(New Object() {"C:\a", Nothing, "C:\b"}, list.ToArray())
    End Sub
End Class
