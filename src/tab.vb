''' <summary>
''' Pairs a Bitmap with two integers; nothing here sets them.
''' </summary>
Public Class tab
    Public image As Bitmap
    Public w, h As Integer
End Class
