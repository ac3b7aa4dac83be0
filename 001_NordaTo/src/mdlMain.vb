' Holds state shared with SoManager: the manager instance, the host application and event objects,
' and a message queue. StartDocument first runs Main, then empties the queue and shows the main
' form. Main registers the executable as a COM local server and reads a document path from
' settings.ini.
Imports NordaTo.My
Imports Microsoft.Win32
Imports System.IO
Imports System.Windows.Forms
Imports IniFile
Module mdlMain
Public WithEvents Manager As SoManager
''' <summary>
''' SoManager.SetCallback stores these late-bound objects, and its Quit clears them.
''' </summary>
Public g_ManagerApplication
Public g_ManagerEvents
Public messages As Queue
Private frmain As frmMain
Public loaded As Boolean = False
Public DefaultSaveFormat As String
Public DefaultSaveQuality As String
Public StampContent As Integer
Public Done As String
Public SettingsFolder As String

<STAThread()> _
Public Sub StartDocument()
    Main()
    If messages Is Nothing Then
        messages = New Queue
    End If
    ' Cleared on every call, so queued messages never carry over from an earlier document.
    messages.Clear()
    If frmain Is Nothing Then
        frmMain.Visible = True
        If Not frmMain.running Then
            loaded = True
            messages = Nothing
            loaded = False
            frmain = Nothing
        End If
    End If
End Sub
<STAThread()> _
Public Sub Main()
    'register if required
    Try
        Dim reg As RegistryKey
        ' If the key is missing, it is created with this executable's path and the process then
        ' ends, so that launch only registers. The empty Catch swallows any registry error.
        reg = Registry.ClassesRoot.OpenSubKey("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}\LocalServer32", True)
        If reg Is Nothing Then
            reg = Registry.ClassesRoot.CreateSubKey("CLSID\{99b0fbfc-17cc-4abf-bf2e-20358e174df9}\LocalServer32")
            reg.SetValue("", Windows.Forms.Application.ExecutablePath)
            reg.Close()
            End
        End If
        reg.Close()
    Catch ex As Exception
    End Try
    Try
        Dim scanPath As String = Application.StartupPath
        Dim DocumentLocation As String = "c:\Program Files\Second Opinion\document"
        Dim settingsPath As String
        ' A settings.ini beside the executable takes precedence over the one under the PUBLIC
        ' folder.
        If File.Exists(scanPath & "\settings.ini") Then
            settingsPath = scanPath & "\settings.ini"
        Else
            settingsPath = Environment.GetEnvironmentVariable("public") & "\second opinion\settings.ini"
        End If
        SettingsFolder = settingsPath.Replace("settings.ini", "")
        Dim ini As IniFile.IniFile
        ini = New IniFile.IniFile(settingsPath, False)
        Dim keys As ArrayList
        keys = ini.GetKeys("Locations")
        For Each obj As Object In keys
            ' Names match case-insensitively, and the last DocumentPath key wins.
            If LCase(obj.Name) = LCase("DocumentPath") Then
                DocumentLocation = obj.value
            End If
        Next
        ' Adds a trailing backslash: in "C:\docs" the last \ is at 2, below 6, so one is appended.
        If DocumentLocation.LastIndexOf("\") < (DocumentLocation.Length - 1) Then
            DocumentLocation = DocumentLocation & "\"
        End If


    Catch ex As Exception
        MsgBox(ex.ToString & vbCrLf)
        Debug.Write(ex.ToString & vbCrLf)
    End Try
End Sub
End Module
Public Class soMessage
    Public Sub New(ByVal id As String, ByVal value As Object)
        _ID = id
        _value = value
    End Sub
    Private _ID As String
    Private _value As Object
    Public Property ID As String
        Get
            Return _ID
        End Get
        Set(ByVal value As String)
            _ID = value
        End Set
    End Property
    Public Property Value As Object
        Get
            Return _value
        End Get
        Set(ByVal value As Object)
            _value = value
        End Set
    End Property
End Class
