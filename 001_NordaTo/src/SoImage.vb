' Puts a tray NotifyIcon inside a control, showing the icon as soon as the control is built and
' hiding it on disposal.
Imports System.Windows.Forms

Public Class SoImage
    Inherits Control
    Dim tIcon As NotifyIcon

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            tIcon.Visible = False
            tIcon.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public Sub New()
        tIcon = New NotifyIcon
        tIcon.Visible = True

    End Sub
    ''' <summary>
    ''' MyBase.Dispose runs the protected override, which also disposes the icon.
    ''' </summary>
    Public Overloads Sub Dispose()
        Me.tIcon.Visible = False
        MyBase.Dispose()
    End Sub


End Class
