''' <summary>
''' Checks html.Table, which holds rows, columns and cells, writes them as HTML with get_html,
''' paints them with draw and looks cells up with get_cell. TwoByTwo sets up by hand what a finished
''' table holds: corner points for the table and for each cell, a first cell spanning both columns,
''' and its neighbour marked Skip.
''' </summary>
Public Class HtmlTableTests
    ''' <summary>
    ''' A 2 by 2 table at (10, 10), columns 100 wide and rows 40 high: the first cell spans both
    ''' columns and holds "a&lt;b", so the second cell of that row is skipped.
    ''' </summary>
    Private Shared Function TwoByTwo() As html.Table
        Dim table As New html.Table
        ' init is called before anything is added, as in every use here.
        table.init()
        table.Width = 200
        ' p1, p2 and p3 are the top-left, top-right and bottom-left corners: 210 − 10 = 200 wide
        ' and 90 − 10 = 80 high, which fits two rows of 40.
        table.p1 = New Point(10, 10)
        table.p2 = New Point(210, 10)
        table.p3 = New Point(10, 90)
        For i As Integer = 0 To 1
            table.Rows.Add(New html.Row With {.Height = 40})
            table.Columns.Add(New html.Column With {.Width = 100})
        Next
        For r As Integer = 0 To 1
            For c As Integer = 0 To 1
                ' Cell (r, c) starts at (10 + 100c, 10 + 40r), so cell (1, 0) spans x 10 to 110
                ' and y 50 to 90.
                Dim corner As New Point(10 + 100 * c, 10 + 40 * r)
                table.Cells.Add(New html.Cell With {.Rs = r, .Cs = c, .Text = "x",
                    .p1 = corner, .p2 = corner + New Size(100, 0), .p3 = corner + New Size(0, 40)})
            Next
        Next
        ' ColSpan is written as the td's colspan and class_num as its class.
        table.Cells(0).ColSpan = 2
        table.Cells(0).class_num = 1
        table.Cells(0).Text = "a<b"
        ' Skip keeps cell (0, 1) out of the HTML, since the spanning cell covers it.
        table.Cells(1).Skip = True
        Return table
    End Function

    <Fact>
    Public Sub HtmlHasColumnsRowsSpansAndEscapedText()
        ' get_html ends every line with Environment.NewLine, including the last, hence the
        ' trailing empty string.
        Dim expected As String = String.Join(Environment.NewLine, {
            "<TABLE x:str border=0 cellspacing=0 cellpadding=0 width=200>",
            "  <COL width=100 />",
            "  <COL width=100 />",
            "<TR height=40>",
            "  <td class=1 colspan=2>a&lt;b</td>",
            "</TR>",
            "<TR height=40>",
            "  <td class=0>x</td>",
            "  <td class=0>x</td>",
            "</TR>",
            "</TABLE>", ""})
        Assert.Equal(expected, TwoByTwo().get_html())
    End Sub

    <Fact>
    Public Sub DrawPaintsTheOutlineAndTheCells()
        Using picture As New Bitmap(220, 100), g As Graphics = Graphics.FromImage(picture)
            g.Clear(Color.White)
            TwoByTwo().draw(g)
            ' The table's left edge, then the top edge of cell (1, 0), which only the cell draws.
            Assert.Equal(Color.Black.ToArgb(), picture.GetPixel(10, 30).ToArgb())
            Assert.Equal(Color.Black.ToArgb(), picture.GetPixel(60, 50).ToArgb())
            ' (60, 30) lies inside the spanning cell, where no line is drawn.
            Assert.Equal(Color.White.ToArgb(), picture.GetPixel(60, 30).ToArgb())
            ' The text "x" of cell (1, 0), inside its lines.
            Dim inked As Boolean = False
            ' The search stays two pixels inside the lines of cell (1, 0), so only its text can
            ' ink these pixels.
            For x As Integer = 12 To 108
                For y As Integer = 52 To 88
                    inked = inked OrElse picture.GetPixel(x, y).ToArgb() <> Color.White.ToArgb()
                Next
            Next
            Assert.True(inked)
        End Using
    End Sub

    <Fact>
    Public Sub GetCellGivesNothingWhereNoCellIs()
        Dim table As html.Table = TwoByTwo()
        ' get_cell finds cells by row and then column: (1, 1) is the fourth cell added.
        Assert.Same(table.Cells(3), table.get_cell(1, 1))
        ' A row past the last one gives Nothing rather than throwing.
        Assert.Null(table.get_cell(2, 0))
    End Sub
End Class
