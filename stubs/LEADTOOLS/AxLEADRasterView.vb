' Stand-in for the LEADTOOLS raster view control (LTRASTERVIEWLib, AxLTRASTERVIEWLib): a control
' that holds a raster and paints it scaled to fit.
Namespace LTRASTERVIEWLib
    Public Enum PaintSizeModeConstants
        PAINTSIZEMODE_NORMAL = 0
        PAINTSIZEMODE_FIT = 3
    End Enum
End Namespace

Namespace AxLTRASTERVIEWLib
    Public Class _LEADRasterViewEvents_ChangeEvent
        Public nChange As Integer
    End Class

    Public Class AxLEADRasterView
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Public Raster As New LTRASTERLib.LEADRaster
        Public PaintSizeMode As LTRASTERVIEWLib.PaintSizeModeConstants
        Public OcxState As AxHost.State
        Public Event Change(ByVal sender As Object, ByVal e As _LEADRasterViewEvents_ChangeEvent)

        Public Sub ForceRepaint()
            Invalidate()
            RaiseEvent Change(Me, New _LEADRasterViewEvents_ChangeEvent)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Raster.Bitmap Is Nothing Then Return
            ' The picture is always scaled to fit with its aspect ratio kept, whatever
            ' PaintSizeMode holds; the LEADTOOLS control paints at actual size under
            ' PAINTSIZEMODE_NORMAL.
            Dim scale As Single = Math.Min(Width / Raster.BitmapWidth, Height / Raster.BitmapHeight)
            e.Graphics.DrawImage(Raster.Bitmap, 0, 0, Raster.BitmapWidth * scale, Raster.BitmapHeight * scale)
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
