''' <summary>
''' The host's objects as SoManager.SetCallback hands them on, and the SoManager the host created.
''' </summary>
Module mdlMain
    Public WithEvents Manager As SoManager
    Public g_ManagerApplication
    Public g_ManagerEvents
End Module
