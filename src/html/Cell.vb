Namespace html
Public Class Cell
    Public width, height, x, y As Integer
    ''' <summary>
    ''' Point is a structure, so unset corners are (0, 0), not Nothing.
    ''' </summary>
    Public p1, p2, p3, p4 As Point
    Public Text As String
    Public h, v As Integer
    Sub init()

    End Sub
    Sub draw(ByVal g As Graphics)

    End Sub
End Class
End Namespace
