Public Class PictureTests
    ''' <summary>
    ''' A pic_Distinguish after init on picture, which is also its two-colour picture, with a
    ''' ctl_cut to take the regions.
    ''' </summary>
    Private Shared Function Analysed(ByVal picture As Bitmap) As pic_Distinguish
        Dim pic As New pic_Distinguish With {.bmp = picture, .bmp_2_color = picture, .Ctl_cut1 = New ctl_cut,
            .pic_dt = New DataTable, .pic_dt_2_color = New DataTable, .pic_dt_color_change = New DataTable}
        pic.init()
        pic.dlg_progress.Close()
        Return pic
    End Function

    ''' <summary>
    ''' A picture of the background colour with a full-width band from row first to row last.
    ''' </summary>
    Private Shared Function Banded(ByVal width As Integer, ByVal height As Integer, ByVal background As Color, ByVal band As Color, ByVal first As Integer, ByVal last As Integer) As Bitmap
        Dim picture As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(picture), brush As New SolidBrush(band)
            g.Clear(background)
            g.FillRectangle(brush, 0, first, width, last - first + 1)
        End Using
        Return picture
    End Function

    Private Shared Function Region(ByVal td As html.Td) As Integer()
        Return {td.x, td.y, td.w, td.h}
    End Function

    <Fact>
    Public Sub InitSumsEachPixelAndWhiteCountsFollowTheBinarisingRule()
        ' Row 0: black, white, (10, 20, 30) and black; row 1 black. In row 0 the threshold is 0.31,
        ' so only its black pixels stay unwritten; in row 1 it is below 0, so every pixel is written.
        Dim picture As New Bitmap(4, 2)
        picture.SetPixel(1, 0, Color.White)
        picture.SetPixel(2, 0, Color.FromArgb(10, 20, 30))
        Dim pic As pic_Distinguish = Analysed(picture)
        Assert.Equal(New Object() {0, 765, 60, 0}, pic.pic_dt.Rows(0).ItemArray)
        pic.int_white_columns_rows()
        Assert.Equal({1, 0, 0, 1}, pic.white_columns)
        Assert.Equal({2, 0}, pic.white_rows)
    End Sub

    <Fact>
    Public Sub GetLinesFindsEachDarkBandOfThirtyRowsOrMore()
        Dim lines As html.Table = Analysed(Banded(120, 100, Color.White, Color.Black, 40, 79)).get_lines()
        Assert.Equal(1, lines.trs.Count)
        Assert.Equal({0, 40, 120, 40}, Region(lines.trs(0).Tds(0)))
        Assert.Empty(Analysed(Banded(120, 100, Color.White, Color.Black, 40, 59)).get_lines().trs)
        lines = Analysed(Banded(120, 100, Color.White, Color.Black, 60, 99)).get_lines()
        Assert.Equal({0, 60, 120, 40}, Region(lines.trs.Single().Tds.Single()))
    End Sub

    <Fact>
    Public Sub AutoCutHandsTheWhiteLineToCtlCut()
        ' The region reaches 20 rows above the line and 20 columns past each side. A picture under
        ' 100 rows keeps lines under 20 rows high, a taller one under 50.
        For Each height As Integer In {100, 60}
            Dim pic As pic_Distinguish = Analysed(Banded(200, height, Color.Black, Color.White, 30, 34))
            pic.auto_cut()
            Dim records As DataTable = pic.Ctl_cut1.img.records
            Assert.Equal(1, records.Rows.Count)
            Assert.Equal(New Object() {-20, 10, 240, 26}, New Object() {records.Rows(0)("x"), records.Rows(0)("y"), records.Rows(0)("w"), records.Rows(0)("h")})
        Next
    End Sub

    <Fact>
    Public Sub AutoSplitDivHandsItsLinesToCtlCut()
        ' Each line is at the region's top plus its middle row, and as high as its white rows.
        Dim picture As Bitmap = Banded(200, 100, Color.Black, Color.White, 30, 34)
        Using g As Graphics = Graphics.FromImage(picture)
            g.FillRectangle(Brushes.White, 0, 60, 200, 5)
        End Using
        Dim pic As pic_Distinguish = Analysed(picture)
        Dim area As New DataTable
        area.Columns.Add("w", GetType(Integer))
        area.Columns.Add("h", GetType(Integer))
        Dim cut As New ctl_cut
        pic.auto_split_div(area.Rows.Add(200, 100), cut, picture, picture, 0, 10)
        Assert.Equal({New Object() {0, 42, 200, 4}, New Object() {0, 72, 200, 4}},
            cut.img.records.Rows.Cast(Of DataRow).Select(Function(r) New Object() {r("x"), r("y"), r("w"), r("h")}).ToArray())
    End Sub

    <Fact>
    Public Sub MaxColorIsTheFirstSampleUnlikeTheCorner()
        Dim pic As New pic_Distinguish With {.bmp = Banded(120, 100, Color.White, Color.Blue, 40, 79)}
        Assert.Equal(Color.Blue.ToArgb(), CType(pic.getMaxColor(), Color).ToArgb())
    End Sub

    <Fact>
    Public Sub WordOcrReadsTheTopLeftCorner()
        Dim picture As New Bitmap(300, 150)
        Using g As Graphics = Graphics.FromImage(picture), font As New Font(FontFamily.GenericSansSerif, 24, FontStyle.Bold, GraphicsUnit.Pixel)
            g.Clear(Color.White)
            g.DrawString("HELLO", font, Brushes.Black, 4, 30)
            g.DrawString("WORLD", font, Brushes.Black, 160, 110)
        End Using
        Assert.Equal("HELLO", New pic_Distinguish().word_ocr(picture))
    End Sub
End Class
