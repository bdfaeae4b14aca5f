''' <summary>
''' Plain holder of five public integers: c, r, g, b, num.
''' </summary>
Public Class table_color_item
    Public c As Integer
    Public r As Integer
    Public g As Integer
    Public b As Integer
    Public num As Integer
End Class
