' Stand-in for the annotation renderers SOAnnatation and SOAnnTools: they are not rebuilt. The
' document opens its picture as a Bitmap without drawing annotations on it, and the annotation
' tools keep what they are given and draw nothing.
Namespace SOAnnatation
    Public Class cDoc
        Public Description As String
        Public Visible_id As String
        Public mag_power As Object
        Public pxpermm, pypermm, pxerr, pyerr As Double
        Public ABSLocation As String
    End Class

    Public Class Document
        Private theDoc As cDoc

        Public Sub New(ByVal theDoc As cDoc)
            Me.theDoc = theDoc
        End Sub

        ' The picture at ABSLocation, read through a FileStream so the file is not held open.
        Public Function Open(ByVal withAnnotations As Boolean) As Bitmap
            Using fs As New IO.FileStream(theDoc.ABSLocation, IO.FileMode.Open, IO.FileAccess.Read)
                Using img As Image = Image.FromStream(fs)
                    Return New Bitmap(img)
                End Using
            End Using
        End Function
    End Class
End Namespace

Namespace SOAnnTools
    Public Class SOLTAnn
        Public AnnParentRasterView As Object

        Public Sub AnnRealize(ByVal redraw As Boolean)
        End Sub
    End Class

    Public Class AnnTools
        Public PixPerMMX, PixPerMMY As Double
        Public SOLTAnn As New SOLTAnn
        Public AnnotationFile As String

        Public Sub OpenFile(ByVal path As String)
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("No annotation file.", path)
            AnnotationFile = path
        End Sub

        Public Sub Dis()
            SOLTAnn.AnnParentRasterView = Nothing
        End Sub
    End Class
End Namespace
