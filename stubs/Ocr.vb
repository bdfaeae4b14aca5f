' Stand-in for the outside OCR component that pic_Distinguish calls (ocr.RecogText and
' SimpleOcr.getWord). It hands the picture to Debian's tesseract command and returns what it read.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO

Public Class ocr
    ''' <summary>
    ''' Reads the text in the region (x, y, w, h) of bmp, clipped to the bitmap; "" when the region
    ''' lies outside it.
    ''' </summary>
    Public Function RecogText(ByVal bmp As Bitmap, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As String
        Dim area As Rectangle = Rectangle.Intersect(New Rectangle(x, y, w, h), New Rectangle(0, 0, bmp.Width, bmp.Height))
        If area.Width <= 0 OrElse area.Height <= 0 Then
            Return ""
        End If
        Dim png As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        Try
            Using part As Bitmap = bmp.Clone(area, PixelFormat.Format24bppRgb)
                part.Save(png, ImageFormat.Png)
            End Using
            Dim start As New ProcessStartInfo("tesseract", """" & png & """ stdout")
            start.UseShellExecute = False
            start.RedirectStandardOutput = True
            Using run As Process = Process.Start(start)
                Dim text As String = run.StandardOutput.ReadToEnd()
                run.WaitForExit()
                Return text.Trim()
            End Using
        Finally
            File.Delete(png)
        End Try
    End Function
End Class

Public Class SimpleOcr
    ''' <summary>
    ''' Reads the text of the whole bitmap.
    ''' </summary>
    Public Shared Function getWord(ByVal bmp As Bitmap) As String
        Return New ocr().RecogText(bmp, 0, 0, bmp.Width, bmp.Height)
    End Function
End Class
