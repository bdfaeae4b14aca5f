Namespace html
<Serializable()> _
Public Class Cell
    Public width, height, x, y As Integer
    ''' <summary>
    ''' Point is a structure, so unset corners are (0, 0), not Nothing.
    ''' </summary>
    Public p1, p2, p3, p4 As Point
    Public Text As String
    Public h, v As Integer
    ''' <summary>
    ''' The cell's row and column in its table.
    ''' </summary>
    Public Rs, Cs As Integer
    Public RowSpan As Integer = 1
    Public ColSpan As Integer = 1
    ''' <summary>
    ''' Set on a cell that another cell's span covers; get_html leaves it out.
    ''' </summary>
    Public Skip As Boolean
    Public class_num As Integer
    Sub init()

    End Sub
    ''' <summary>
    ''' Draws the outline from the corner points, as Table.draw does, with the text inside.
    ''' </summary>
    Sub draw(ByVal g As Graphics)
        Dim area As New Rectangle(p1.X, p1.Y, p2.X - p1.X, p3.Y - p1.Y)
        g.DrawRectangle(Pens.Black, area)
        If Text <> "" Then
            g.DrawString(Text, SystemFonts.DefaultFont, Brushes.Black, area)
        End If
    End Sub
End Class
End Namespace
