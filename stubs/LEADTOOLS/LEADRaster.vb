' Stand-in for the LEADTOOLS raster toolkit (LTRASTERLib, LTRASTERIOLib, LTRASTERPROCLib,
' LTRASTERFXDLib): only the members NordaTo and SOImageExport call, doing the work with
' System.Drawing. Files are opened and saved through a FileStream so MONO_IOMAP applies.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace LTRASTERLib
    Public Enum RgnCombineModeConstants
        L_RGN_SET = 1
    End Enum

    Public Enum RasterSupportLockConstants
        L_SUPPORT_NONE = 0
    End Enum

    ' A picture in memory with an optional region that Fill is limited to.
    Public Class LEADRaster
        Public Bitmap As Bitmap
        Public Region As Rectangle = Rectangle.Empty

        Public ReadOnly Property BitmapWidth() As Integer
            Get
                Return Bitmap.Width
            End Get
        End Property

        Public ReadOnly Property BitmapHeight() As Integer
            Get
                Return Bitmap.Height
            End Get
        End Property

        Public Sub SetRgnRect(ByVal left As Single, ByVal top As Single, ByVal width As Single, ByVal height As Single, ByVal mode As RgnCombineModeConstants)
            Region = New Rectangle(left, top, width, height)
        End Sub

        Public Sub FreeRgn()
            Region = Rectangle.Empty
        End Sub

        Public Sub Free()
            If Bitmap IsNot Nothing Then Bitmap.Dispose()
            Bitmap = Nothing
        End Sub

        ' No key is checked and nothing is unlocked: the stand-in has nothing locked.
        Public Sub UnlockSupport(ByVal type As RasterSupportLockConstants, ByVal key As String)
        End Sub
    End Class

    Public Class LEADRasterClass
        Inherits LEADRaster
    End Class
End Namespace

Namespace LTRASTERIOLib
    Public Enum RasterFileConstants
        FILE_TIF = 3
        FILE_JPEG = 10
    End Enum

    Public Enum QFactorConstants
        QFACTOR_LOSSLESS = 2
    End Enum

    Public Class LEADRasterIO
        Public Sub Load(ByVal raster As LTRASTERLib.LEADRaster, ByVal file As String, ByVal bitsPerPixel As Integer, ByVal page As Integer, ByVal pages As Integer)
            Using fs As New IO.FileStream(file, IO.FileMode.Open, IO.FileAccess.Read)
                Using img As Image = Image.FromStream(fs)
                    raster.Free()
                    raster.Bitmap = New Bitmap(img)
                End Using
            End Using
        End Sub

        ' Formats 10 and 5 are written as JPEG, 3 as TIFF. A quality factor of 2 or less is the
        ' best quality; higher factors lower the JPEG quality.
        Public Sub Save(ByVal raster As LTRASTERLib.LEADRaster, ByVal file As String, ByVal format As RasterFileConstants, ByVal bitsPerPixel As Integer, ByVal quality As QFactorConstants, ByVal modify As Integer)
            Using fs As New IO.FileStream(file, IO.FileMode.Create, IO.FileAccess.Write)
                Select Case CInt(format)
                    Case 10, 5
                        Dim codec As ImageCodecInfo = Array.Find(ImageCodecInfo.GetImageEncoders(), Function(c) c.FormatID = ImageFormat.Jpeg.Guid)
                        Dim params As New EncoderParameters(1)
                        params.Param(0) = New EncoderParameter(Encoder.Quality, CLng(Math.Max(5, 100 - Math.Max(0, CInt(quality)) * 100 \ 255)))
                        raster.Bitmap.Save(fs, codec, params)
                    Case 3
                        raster.Bitmap.Save(fs, ImageFormat.Tiff)
                    Case Else
                        Throw New NotSupportedException("File format " & CInt(format))
                End Select
            End Using
        End Sub
    End Class

    Public Class LEADRasterIOClass
        Inherits LEADRasterIO
    End Class
End Namespace

Namespace LTRASTERPROCLib
    Public Enum ResizeConstants
        RESIZE_NORMAL = 0
        RESIZE_RESAMPLE = 2
    End Enum

    Public Class LEADRasterProcess
        ' Paints the raster's region, or the whole picture when none is set, in an OLE colour.
        Public Sub Fill(ByVal raster As LTRASTERLib.LEADRaster, ByVal color As Integer)
            Dim area As Rectangle = raster.Region
            If area.IsEmpty Then area = New Rectangle(0, 0, raster.BitmapWidth, raster.BitmapHeight)
            Using g As Graphics = Graphics.FromImage(raster.Bitmap), b As New SolidBrush(ColorTranslator.FromOle(color))
                g.FillRectangle(b, area)
            End Using
        End Sub

        Public Sub Size(ByVal raster As LTRASTERLib.LEADRaster, ByVal width As Integer, ByVal height As Integer, ByVal flags As ResizeConstants)
            Dim resized As New Bitmap(width, height)
            Using g As Graphics = Graphics.FromImage(resized)
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(raster.Bitmap, 0, 0, width, height)
            End Using
            raster.Free()
            raster.Bitmap = resized
        End Sub
    End Class
End Namespace

Namespace LTRASTERFXDLib
    Public Class RasterFont
        Public Name As String = "Courier"
        Public Size As Single = 12
        Public Bold As Boolean
    End Class

    Public Class LEADRasterFXD
        Public TextTop, TextLeft, TextWidth, TextHeight As Integer
        Public TextAngle As Integer
        Public DrawFontColor, TextHiliteColor As Integer
        Public DrawPersistence As Boolean
        Public Font As New RasterFont

        ' Writes the text into the Text* rectangle of the raster's picture with the font and colour.
        Public Sub DrawText(ByVal raster As LTRASTERLib.LEADRaster, ByVal hDC As Integer, ByVal text As String, ByVal flags As Integer)
            Using g As Graphics = Graphics.FromImage(raster.Bitmap), f As New Font(Font.Name, Font.Size, If(Font.Bold, FontStyle.Bold, FontStyle.Regular)), b As New SolidBrush(ColorTranslator.FromOle(DrawFontColor))
                g.DrawString(text, f, b, New RectangleF(TextLeft, TextTop, TextWidth, TextHeight))
            End Using
        End Sub
    End Class
End Namespace
