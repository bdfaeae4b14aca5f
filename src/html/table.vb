' Holds a grid table's geometry and turns it into a drawing on a Graphics or an HTML table string.
' init must run before draw or get_html, because Rows, Columns, Cells and both Lines fields start
' as Nothing; only trs is ready on a new Table. draw and get_html find each cell by row and column
' index through get_cell, which searches Cells by Rs and Cs. get_html writes one COL per column
' and one TR per row, and each cell not marked Skip becomes one td.
Imports System
Imports System.Text
Imports System.Drawing

Namespace html
    <Serializable()> _
    Public Class Table
        Public Width As Integer
        Public Height As Integer
        Public x As Integer
        Public y As Integer
        Public p1, p2, p3, p4 As Point
        Public Rows As Rows
        Public Columns As Columns
        Public Cells As Cells
        Public HorizontalLines As Lines
        Public VerticalLines As Lines
        ''' <summary>
        ''' Rows of regions, ready on a New Table without init.
        ''' </summary>
        Public trs As New List(Of Tr)
        ''' <summary>
        ''' Creates the collections that draw and get_html read; calling it again drops any rows,
        ''' columns, cells and lines already held.
        ''' </summary>
        Public Sub init()
            Me.Rows = New Rows
            Me.Columns = New Columns
            Me.Cells = New Cells
            Me.HorizontalLines = New Lines
            Me.VerticalLines = New Lines
        End Sub


        ''' <summary>
        ''' The frame takes its width from p1 to p2 and its height from p1 to p3: p1=(10,10),
        ''' p2=(110,10) and p3=(10,60) give a 100 by 50 rectangle.
        ''' </summary>
        Public Sub draw(ByVal g As Graphics)
            Dim x As Integer = p1.X
            Dim y As Integer = p1.Y
            Dim w As Integer = p2.X - p1.X
            Dim h As Integer = p3.Y - p1.Y
            g.DrawRectangle(Pens.Black, x, y, w, h)
            Dim c As Integer
            Dim r As Integer
            Dim cell As Cell
            ' Starting at 1 draws the column-0 cell of each row after the first, then the row-0
            ' cell of each column after the first.
            For r = 1 To Me.Rows.Count - 1
                cell = Me.get_cell(r, 0)
                cell.draw(g)
            Next
            For c = 1 To Me.Columns.Count - 1
                cell = Me.get_cell(0, c)
                cell.draw(g)
            Next

        End Sub
        Public Function get_html() As String
            Dim c As Integer
            Dim r As Integer
            Dim attributes As ArrayList
            Dim buffer As New StringBuilder
            Dim cell As Cell
            Dim col As Integer
            buffer.AppendLine(String.Concat("<TABLE x:str border=0 cellspacing=0 cellpadding=0 width=", Me.Width, ">"))
            For col = 0 To (Me.Columns.Count - 1)
                buffer.AppendLine(String.Concat("  <COL width=", Me.Columns(col).Width, " />"))
            Next
            For r = 0 To Me.Rows.Count - 1
                buffer.AppendLine(String.Concat("<TR height=", Me.Rows(r).Height, ">"))
                For c = 0 To Me.Columns.Count - 1
                    cell = Me.get_cell(r, c)
                    ' A Skip cell writes no td, but the loop still moves on to the next column of
                    ' the same row.
                    If cell.Skip Then
                        Continue For
                    End If
                    attributes = New ArrayList
                    attributes.Add(String.Concat("class=", cell.class_num))
                    ' A span of 1 is left out, so a cell with class_num 3, ColSpan 2 and RowSpan 1
                    ' gives "class=3 colspan=2".
                    If Not (cell.ColSpan = 1) Then
                        attributes.Add(String.Concat("colspan=", cell.ColSpan))
                    End If
                    If Not (cell.RowSpan = 1) Then
                        attributes.Add(String.Concat("rowspan=", cell.RowSpan))
                    End If
                    ' The attributes are joined with single spaces, and the cell text goes through
                    ' Common.filter_html_char before it is placed between the tags.
                    buffer.AppendLine(String.Concat("  <td ", String.Join(" ", DirectCast(attributes.ToArray(GetType(String)), String())), ">", Common.filter_html_char(cell.Text), "</td>"))
                Next
                buffer.AppendLine("</TR>")
            Next
            buffer.AppendLine("</TABLE>")
            Return buffer.ToString()
        End Function
        ''' <summary>
        ''' A linear pass over Cells in which the first cell matching both Rs and Cs wins; if none
        ''' matches, Nothing is returned.
        ''' </summary>
        Public Function get_cell(ByVal r As Integer, ByVal c As Integer) As Cell
            Dim i As Integer
            For i = 0 To Me.Cells.Count - 1
                If ((Me.Cells(i).Rs = r) AndAlso (Me.Cells(i).Cs = c)) Then
                    Return Me.Cells(i)
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' newTr and newTd return fresh objects and add nothing to trs.
        ''' </summary>
        Public Function newTr() As Tr
            Return New Tr
        End Function

        Public Function newTd() As Td
            Return New Td
        End Function

    End Class
End Namespace
