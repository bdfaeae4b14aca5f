' Shares a font DataSet and DataTable across the program; every method body here is empty, and
' autoPs returns Nothing.
Imports System.Drawing
Imports System.Data
Imports System.Drawing.Drawing2D

Public Module word_ocr
    Public ds_font As New DataSet
    Public dt_font As DataTable
    Public Sub init_dt_font()


    End Sub

    Public Sub add(ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer)

    End Sub

    Public Function autoPs(ByVal bmp As Bitmap) As String
        Return Nothing
    End Function
    Public Sub autoSplit(ByVal bmp As Bitmap)

    End Sub
End Module
