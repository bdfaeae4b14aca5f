''' <summary>
''' Holds two bitmaps and the DataTables built from them. Each pixel becomes R+G+B, so values run
''' from 0 to 765, and exactly 765 (255*3) is pure white. Table rows are image rows (y) and table
''' columns are image columns (x). bmp, bmp_2_color and all three tables must be assigned before
''' init, because the builders call Clear and Columns.Add on them but never create them; Ctl_cut1
''' before auto_cut, which hands it the regions it finds.
''' </summary>
Public Class pic_Distinguish

    ''' <summary>
    ''' The source image. init_pic_table and create_table read its pixels into pic_dt, and get_lines
    ''' uses its width as the width of every region it returns.
    ''' </summary>
    Public bmp As Bitmap
    ''' <summary>
    ''' The loop bounds in get_lines1, auto_cut and get_height come from this bitmap's height and
    ''' width, but those methods index pic_dt_2_color, so the two must have the same size.
    ''' </summary>
    Public bmp_2_color As Bitmap
    ''' <summary>
    ''' Holds one Integer column per pixel column (named "cols" plus x) and one row per pixel row,
    ''' and each cell holds that pixel's R+G+B.
    ''' </summary>
    Public pic_dt As DataTable
    Public pic_dt_2_color As DataTable
    ''' <summary>
    ''' Has pic_dt's shape once init has run. A cell holds pic_dt's sum if it passed the threshold
    ''' in 二值化图象数据 and is DBNull otherwise, and the counting methods count DBNull cells as white.
    ''' </summary>
    Public pic_dt_color_change As DataTable
    ''' <summary>
    ''' Stays Nothing until init_pic_table creates it. init_pic_table2, create_table and get_lines1
    ''' set its label without creating it, so init_pic_table has to run before them.
    ''' </summary>
    Public dlg_progress As dlg_jingdu
    Public Ctl_cut1 As ctl_cut
    ''' <summary>
    ''' Holds one count per image row. int_white_columns_rows fills it with DBNull counts,
    ''' get_height with counts of cells at 765 or more, and auto_cut resizes it to zeros.
    ''' </summary>
    Public white_rows As Integer()
    ''' <summary>
    ''' Holds one count per table column: the number of DBNull cells that int_white_columns_rows
    ''' finds in that column of pic_dt_color_change.
    ''' </summary>
    Public white_columns As Integer()


    Public Sub init()
        init_pic_table()
        ' The binarising step after this writes into pic_dt_color_change, whose columns come from
        ' init_pic_color_change_table, once pic_dt has its columns.
        init_pic_color_change_table()
        ' Fills pic_dt_2_color using the columns that init_pic_table added and the dialog it
        ' created, so it has to follow that call; it moves the progress bar from 80 towards 100.
        init_pic_table2()
        二值化图象数据()
    End Sub


    ''' <summary>
    ''' Counts the DBNull cells of pic_dt_color_change, first down each column and then across each
    ''' row, and stores the two arrays in white_columns and white_rows.
    ''' </summary>
    Public Sub int_white_columns_rows()
        Dim col_result As Integer()
        Dim row_result As Integer()
        Dim dt_cols As Integer
        Dim dt_rows As Integer
        Dim mem_white_rows As Integer
        Dim mem_white_cols As Integer
        Dim i As Integer
        Dim j As Integer

        dt_cols = pic_dt_color_change.Columns.Count
        dt_rows = pic_dt_color_change.Rows.Count
        ' Because ReDim takes an upper bound, count minus 1 gives exactly count slots; a table
        ' with no columns or no rows gives an empty array.
        ReDim col_result(dt_cols - 1)
        ReDim row_result(dt_rows - 1)

        ' In this pass j is the column and i the row, so a column that is white in 3 of 5 rows
        ' sets col_result(j) to 3.
        For j = 0 To dt_cols - 1
            mem_white_cols = 0
            For i = 0 To dt_rows - 1
                If Me.pic_dt_color_change.Rows(i).ItemArray(j) Is DBNull.Value Then
                    mem_white_cols = mem_white_cols + 1
                End If
            Next
            col_result(j) = mem_white_cols
        Next
        white_columns = col_result
        ' In this pass the roles swap: j is the row index and i walks the columns.
        For j = 0 To dt_rows - 1
            mem_white_rows = 0
            For i = 0 To dt_cols - 1
                If Me.pic_dt_color_change.Rows(j).ItemArray(i) Is DBNull.Value Then
                    mem_white_rows = mem_white_rows + 1
                End If
            Next
            row_result(j) = mem_white_rows
        Next
        white_rows = row_result

    End Sub


    '整理白点
    Public Sub int_white_columns_rows1()
        ' Makes the same per-column and per-row DBNull counts as int_white_columns_rows, but puts
        ' them into two local tables as number/white_count pairs and not into the array fields.
        Dim dt_cols As Integer
        Dim dt_rows As Integer
        Dim mem_white_rows As Integer
        Dim mem_white_cols As Integer
        Dim cols_dt As New DataTable
        Dim rows_dt As New DataTable
        Dim mem_cols_row As DataRow
        Dim mem_rows_row As DataRow
        Dim lineNo As Integer
        Dim i As Integer
        Dim j As Integer

        cols_dt.Columns.Add("col_no", GetType(Integer))
        cols_dt.Columns.Add("white_count", GetType(Integer))

        rows_dt.Columns.Add("line_no", GetType(Integer))
        rows_dt.Columns.Add("white_count", GetType(Integer))


        dt_cols = pic_dt_color_change.Columns.Count
        dt_rows = pic_dt_color_change.Rows.Count

        i = 0
        For j = 0 To dt_cols - 1
            mem_white_cols = 0
            For i = 0 To dt_rows - 1
                If Me.pic_dt_color_change.Rows(i).ItemArray(j) Is DBNull.Value Then
                    mem_white_cols = mem_white_cols + 1
                End If
            Next
            mem_cols_row = cols_dt.NewRow
            mem_cols_row("col_no") = j
            mem_cols_row("white_count") = mem_white_cols
            cols_dt.Rows.Add(mem_cols_row)
        Next


        ' lineNo goes up by one on each pass, so line_no always equals the row index i.
        lineNo = 0
        For i = 0 To dt_rows - 1
            mem_white_rows = 0
            For j = 0 To dt_cols - 1
                If Me.pic_dt_color_change.Rows(i).ItemArray(j) Is DBNull.Value Then
                    mem_white_rows = mem_white_rows + 1
                End If
            Next
            mem_rows_row = rows_dt.NewRow
            mem_rows_row("line_no") = lineNo
            mem_rows_row("white_count") = mem_white_rows
            rows_dt.Rows.Add(mem_rows_row)
            lineNo = lineNo + 1
        Next

    End Sub

    '二值化图象数据
    Public Sub 二值化图象数据()

        Dim p As Double
        Dim f As Double
        Dim b As Double
        Dim x As Integer
        Dim y As Integer
        Dim pic_rows As Integer
        Dim pic_cols As Integer


        pic_rows = pic_dt.Rows.Count
        pic_cols = pic_dt.Columns.Count
        ' One row per image row, every cell DBNull until a column's pass below writes it. An image
        ' with no rows adds nothing.
        For y = 0 To pic_rows - 1
            pic_dt_color_change.Rows.Add(pic_dt_color_change.NewRow)
        Next

        For x = 0 To pic_cols - 1
            ' p goes back to 1 for each column, so the threshold sequence starts over at the top
            ' of every column.
            p = 1
            For y = 0 To pic_rows - 1
                f = pic_dt.Rows(y).Item(x)

                ' Traced from p = 1, b runs 0.31, about -1.226, about 1.563, about 0.559 and so
                ' on. Because sums are whole numbers from 0 to 765, a cell fails only when its sum
                ' is 0 or 1 and lies below that row's b; at -1.226 every value passes.
                b = (0.31 + p - 1) / p
                p = b
                If f >= b Then
                    ' Only passing cells are written; the rest stay DBNull from the rows added
                    ' above.
                    pic_dt_color_change.Rows(y).Item(x) = f
                End If
            Next
        Next

    End Sub

    Public Sub init_pic_table()
        Dim pic_rows As Integer
        Dim pic_cols As Integer
        Dim i As Integer
        Dim j As Integer
        Dim col As DataColumn
        Dim row As DataRow
        Dim p_color As Color
        Dim s_color As Integer

        ' Clear removes rows but not columns, so the columns added below are appended to any that
        ' the table already has.
        pic_dt.Clear()

        ' Each call creates and shows a new dialog, and the other methods then use that instance
        ' through the field.
        dlg_progress = New dlg_jingdu
        dlg_progress.ProgressBar1.Value = 1
        dlg_progress.Show()

        pic_rows = bmp.Height
        pic_cols = bmp.Width
        ' Both tables get bmp's width in columns, so bmp_2_color must be no wider than bmp or
        ' init_pic_table2 indexes past the columns.
        For i = 0 To pic_cols - 1
            col = New DataColumn("cols" & i, GetType(Integer))
            pic_dt.Columns.Add(col)
            col = New DataColumn("col_2_color" & i, GetType(Integer))
            pic_dt_2_color.Columns.Add(col)
        Next
        For i = 0 To pic_rows - 1
            row = pic_dt.NewRow
            For j = 0 To pic_cols - 1
                ' GetPixel takes x first, so j is the column and i the row.
                p_color = bmp.GetPixel(j, i)
                ' Converting R to Integer first makes the addition Integer arithmetic; adding
                ' three Bytes as Bytes would overflow above 255. White gives 255+255+255 = 765 and
                ' black gives 0.
                s_color = CInt(p_color.R) + p_color.G + p_color.B
                row.Item(j) = s_color

            Next
            ' The / operator divides as Double, so at row 50 of 100 the bar reads 40, and the bar
            ' climbs towards 80 over the whole loop.
            dlg_progress.ProgressBar1.Value = (i / pic_rows) * 80
            ' DoEvents lets the dialog repaint during the long pixel loop.
            Application.DoEvents()
            pic_dt.Rows.Add(row)
        Next
    End Sub

    Public Sub init_pic_table2()
        Dim pic_rows As Integer
        Dim pic_cols As Integer
        Dim i As Integer
        Dim j As Integer
        Dim row_2_color As DataRow
        Dim p_color As Color
        Dim s_color As Integer

        dlg_progress.lbl_caozuo_miaoshu.Text = "正在自动切分"
        pic_dt_2_color.Clear()
        pic_rows = bmp_2_color.Height
        pic_cols = bmp_2_color.Width
        For i = 0 To pic_rows - 1
            row_2_color = pic_dt_2_color.NewRow
            For j = 0 To pic_cols - 1
                p_color = bmp_2_color.GetPixel(j, i)
                s_color = CInt(p_color.R) + p_color.G + p_color.B
                row_2_color.Item(j) = s_color
            Next
            ' The bar fills the last fifth here: at row 50 of 100 it reads 50/100*20+80 = 90.
            dlg_progress.ProgressBar1.Value = (i / pic_rows) * 20 + 80
            Application.DoEvents()
            pic_dt_2_color.Rows.Add(row_2_color)
        Next
    End Sub

    ''' <summary>
    ''' Gives pic_dt_color_change one Integer column per pic_dt column, named "col" plus i, so it
    ''' needs pic_dt to have its columns already; with none it adds none.
    ''' </summary>
    Public Sub init_pic_color_change_table()

        Dim i As Integer
        Dim col As DataColumn
        Dim len As Integer

        len = pic_dt.Columns.Count
        For i = 0 To len - 1
            col = New DataColumn("col" & i, GetType(Integer))
            pic_dt_color_change.Columns.Add(col)
        Next


    End Sub

    ''' <summary>
    ''' Rebuilds pic_dt from bmp in the same way as init_pic_table, but leaves pic_dt_2_color alone
    ''' and creates no dialog, so dlg_progress must already exist.
    ''' </summary>
    Public Function create_table() As html.Table
        Dim pic_rows As Integer
        Dim pic_cols As Integer
        Dim i As Integer
        Dim j As Integer
        Dim col As DataColumn
        Dim row As DataRow

        Dim p_color As Color
        Dim s_color As Integer

        dlg_progress.lbl_caozuo_miaoshu.Text = "正在自动切分"
        pic_dt.Clear()

        pic_rows = bmp.Height
        pic_cols = bmp.Width
        For i = 0 To pic_cols - 1
            col = New DataColumn("cols" & i, GetType(Integer))
            pic_dt.Columns.Add(col)
        Next
        For i = 0 To pic_rows - 1
            row = pic_dt.NewRow
            For j = 0 To pic_cols - 1
                p_color = bmp.GetPixel(j, i)
                s_color = CInt(p_color.R) + p_color.G + p_color.B
                row.Item(j) = s_color

            Next
            dlg_progress.ProgressBar1.Value = (i / pic_rows) * 20 + 80
            Application.DoEvents()
            pic_dt.Rows.Add(row)
        Next
    End Function

    ''' <summary>
    ''' Scans pic_dt row by row and gathers runs of mostly non-white rows into full-width regions,
    ''' one html.Tr holding one html.Td per run.
    ''' </summary>
    Public Function get_lines() As html.Table
        Dim mem_table As New html.Table
        Dim mem_tr As html.Tr
        Dim mem_td As html.Td
        Dim pic_rows As Integer
        Dim pic_cols As Integer
        Dim min_length As Integer
        Dim min_height As Integer
        Dim sum_white As Integer
        Dim sum_white_dot As Integer
        Dim i As Integer
        Dim j As Integer
        Dim line_no As Integer

        Dim is_line As Boolean
        is_line = False
        min_length = 20
        min_height = 30
        ' These hold last indexes and not counts, which is why the width is pic_cols + 1 below.
        pic_rows = Me.pic_dt.Rows.Count - 1
        pic_cols = Me.pic_dt.Columns.Count - 1

        For i = 0 To pic_rows
            sum_white = 0
            For j = 0 To pic_cols
                ' Only a sum of exactly 765 counts, so near-white pixels such as 764 count as
                ' non-white.
                If Me.pic_dt.Rows(i).Item(j) = 255 * 3 Then
                    sum_white = sum_white + 1
                End If
            Next
            ' A row with fewer than 10% white pixels adds to the run; in an image 200 pixels wide
            ' a row with 20 ends it.
            is_line = 0.1 * (pic_cols + 1) > sum_white
            If is_line Then
                sum_white_dot = sum_white_dot + 1
            End If
            ' A run of at least min_height rows (30) becomes a full-width region when it ends,
            ' before a whiter row or at the last row.
            If (Not is_line OrElse i = pic_rows) AndAlso sum_white_dot >= min_height Then
                ' For a run over rows 10 to 39 that ends at white row 40, line_no = 40 - 30 = 10.
                ' If the run reaches the last row, i + 1 stands in for the end row, so the start
                ' is still exact.
                line_no = If(is_line, i + 1, i) - sum_white_dot
                mem_tr = mem_table.newTr()
                mem_td = mem_table.newTd()
                mem_td.x = 0
                mem_td.y = line_no
                mem_td.w = bmp.Width
                mem_td.h = sum_white_dot
                mem_tr.AddTd(mem_td)
                mem_table.trs.Add(mem_tr)
            End If
            ' A whiter row resets the run whether or not a region was emitted, so runs shorter
            ' than 30 rows are dropped.
            If Not is_line Then
                sum_white_dot = 0
            End If
        Next
        Return mem_table
    End Function

    ''' <summary>
    ''' Builds a local table of transitions in two passes: rows of pic_dt_2_color by exact-white
    ''' count, then columns of pic_dt_color_change by DBNull count. Each record has h = 1 and type 1
    ''' for a start or 0 for an end.
    ''' </summary>
    Public Sub get_lines1()
        Dim pic_rows As Integer
        Dim pic_cols As Integer
        Dim min_length As Integer
        Dim min_height As Integer
        Dim sum_white As Integer
        Dim i As Integer
        Dim j As Integer
        Dim col As DataColumn
        Dim row As DataRow

        Dim dt As New DataTable
        Dim is_line As Boolean
        is_line = False
        min_length = 20
        min_height = 30
        ' The column pass reads pic_dt_color_change, which is sized from pic_dt, with bounds taken
        ' from bmp_2_color, so both images need the same size.
        pic_rows = Me.bmp_2_color.Height - 1
        pic_cols = bmp_2_color.Width - 1


        col = New DataColumn
        col.DataType = GetType(Integer)
        col.ColumnName = "y"
        dt.Columns.Add(col)
        col = New DataColumn
        col.DataType = GetType(Integer)
        col.ColumnName = "w"
        dt.Columns.Add(col)
        col = New DataColumn
        col.DataType = GetType(Integer)
        col.ColumnName = "h"
        dt.Columns.Add(col)
        col = New DataColumn
        col.DataType = GetType(Integer)
        col.ColumnName = "type"
        dt.Columns.Add(col)


        For i = 0 To pic_rows
            sum_white = 0
            For j = 0 To pic_cols
                If Me.pic_dt_2_color.Rows(i).Item(j) = 255 * 3 Then
                    sum_white = sum_white + 1
                End If
            Next
            ' A row with fewer than 5 white cells opens a line (type 1), and the next row with any
            ' white cell closes it (type 0).
            If is_line = False Then
                If sum_white < 5 Then
                    row = dt.NewRow
                    row.Item("y") = i
                    row.Item("w") = sum_white
                    row.Item("h") = 1
                    row.Item("type") = 1
                    dt.Rows.Add(row)
                    is_line = True
                End If
            Else
                If 0 < sum_white Then
                    row = dt.NewRow
                    row.Item("y") = i
                    row.Item("w") = sum_white
                    row.Item("h") = 1
                    row.Item("type") = 0
                    dt.Rows.Add(row)
                    is_line = False
                End If
            End If

        Next

        dlg_progress.lbl_caozuo_miaoshu.Text = "正在自动切分"

        ' The "x" column is added after the row pass, so row records have x DBNull and column
        ' records leave y DBNull.
        col = New DataColumn
        col.DataType = GetType(Integer)
        col.ColumnName = "x"
        dt.Columns.Add(col)

        is_line = False
        pic_rows = Me.bmp_2_color.Height - 1
        pic_cols = bmp_2_color.Width - 1
        For j = 0 To pic_cols
            sum_white = 0
            For i = 0 To pic_rows
                If Me.pic_dt_color_change.Rows(i).Item(j) Is DBNull.Value Then
                    sum_white = sum_white + 1
                End If
            Next

            If is_line = False Then
                If sum_white < 5 Then
                    row = dt.NewRow
                    row.Item("x") = j
                    row.Item("w") = sum_white
                    row.Item("h") = 1
                    row.Item("type") = 1
                    dt.Rows.Add(row)
                    is_line = True
                End If
            Else

                ' Unlike the row pass, every column after an opening records an end, so column 3
                ' with 2 white cells opens (type 1) and column 4 always closes (type 0).
                row = dt.NewRow
                row.Item("x") = j
                row.Item("w") = sum_white
                row.Item("h") = 1
                row.Item("type") = 0
                dt.Rows.Add(row)
                is_line = False

            End If

        Next
    End Sub
    ''' <summary>
    ''' Finds horizontal bands of rows in pic_dt_2_color, pads each one by 20 pixels, keeps the ones
    ''' short enough and gives them to Ctl_cut1 as a table of y, x, w and h.
    ''' </summary>
    Public Sub auto_cut()
        Dim pic_rows As Integer
        Dim pic_cols As Integer
        Dim sum_dot As Integer

        Dim i As Integer
        Dim j As Integer
        Dim line_count As Integer
        Dim x_value As Integer
        Dim y_value As Integer
        Dim w_value As Integer
        Dim h_value As Integer

        Dim col As DataColumn
        Dim row As DataRow
        Dim is_line As Boolean

        Dim mem_dt As DataTable
        Dim mem_area_dt As DataTable
        Dim startX As Integer
        Dim startY As Integer
        Dim max_height As Integer
        Dim height_value As Integer
        Dim white_distance As Integer
        Dim white_flag As Boolean
        is_line = False
        pic_rows = Me.bmp_2_color.Height
        pic_cols = bmp_2_color.Width

        '初始化表格数据
        mem_area_dt = New DataTable
        col = New DataColumn("name", GetType(String))
        mem_area_dt.Columns.Add(col)
        col = New DataColumn("value", GetType(String))
        mem_area_dt.Columns.Add(col)

        '初始化处理结果数据表
        mem_dt = New DataTable
        col = New DataColumn("y", GetType(Integer))
        mem_dt.Columns.Add(col)
        col = New DataColumn("x", GetType(Integer))
        mem_dt.Columns.Add(col)
        col = New DataColumn("w", GetType(Integer))
        mem_dt.Columns.Add(col)
        col = New DataColumn("h", GetType(Integer))
        mem_dt.Columns.Add(col)

        x_value = -1
        y_value = -1
        w_value = 0
        h_value = (pic_rows / 20)
        line_count = 0
        startX = 20
        startY = 20
        ReDim white_rows(pic_rows - 1)
        ' Images under 100 rows allow bands up to 20 rows tall, and taller images allow up to 50.
        If pic_rows < 100 Then
            max_height = 20
        Else
            max_height = 50
        End If
        '白点数量超过white_distance才能算一行,太少的话可能是一个公式的某一部分，也可能是太细以至会被识别为无效的区域
        height_value = 1
        white_distance = 8
        white_flag = False
        ' A row opens a band only above 8 white cells and closes it only below 8, so a row with
        ' exactly 8 changes nothing. A band still open at the last row is never recorded.
        For i = 0 To pic_rows - 1
            sum_dot = 0
            '   计算每一行上的白点数量
            For j = 0 To pic_cols - 1
                ' The test is at least 765, so only cells that are pure white count.
                If Me.pic_dt_2_color.Rows(i).ItemArray(j) >= 255 * 3 Then
                    sum_dot = sum_dot + 1
                End If
            Next
            If sum_dot >= pic_cols Then
                white_flag = True
            End If
            '   根据一行上的白点数量计算出是不是一行,并且根据行之间是不是没有紧挨着划分不同的区域(20),
            '   理论上一个公式会在一个区域中间
            If is_line = False Then
                '    如果现在不是在一行上,确认这一行上的白点是不是超过white_distance
                If sum_dot > white_distance Then
                    '    是的话，计算行号(y坐标)
                    y_value = i - startY
                    '    是行中点
                    is_line = True
                    line_count = line_count + 1
                End If
            Else
                '    处于行上的话，查看是否该行小于white_distance，是的话，证明不处于行
                If sum_dot < white_distance Then
                    ' y_value was shifted up by startY, so h includes those 20 rows plus
                    ' height_value. A run from row 100 ending at row 110 gives y 80 and h 31, and
                    ' the region is kept only if h less those 20 rows is under max_height.
                    is_line = False
                    '    计算高度
                    h_value = i - y_value + height_value
                    '    高度小于最大行高(区域小于max_height)
                    If h_value - startY < max_height Then
                        '    计算x位置
                        x_value = 0 - startX
                        '    计算宽度
                        w_value = pic_cols + startX + startX
                        ' x is shifted left by startX and the width padded by startX on both
                        ' sides (pic_cols + 40).
                        row = mem_dt.NewRow
                        ' x is always -20, and y is negative when a band starts inside the first
                        ' 20 rows; for example, a start at row 5 gives -15.
                        row.Item("x") = x_value
                        row.Item("y") = y_value
                        row.Item("w") = w_value
                        row.Item("h") = h_value

                        mem_dt.Rows.Add(row)
                    End If
                End If
            End If
        Next
        x_value = 0
        h_value = 2
        w_value = pic_cols
        ' Hands mem_dt to Ctl_cut1.img; the field has to be assigned first, or this line throws a
        ' NullReferenceException.
        Ctl_cut1.img.gSetrecord(mem_dt)
    End Sub

    ''' <summary>
    ''' Fills white_rows with the number of cells of 765 or more in each row of pic_dt_2_color, so
    ''' every value lies between 0 and the image width.
    ''' </summary>
    Public Function get_height() As Integer
        Dim pic_rows As Integer
        Dim pic_cols As Integer
        Dim sum_dot As Integer
        Dim i As Integer
        Dim j As Integer

        pic_rows = Me.bmp_2_color.Height
        pic_cols = bmp_2_color.Width

        ReDim white_rows(pic_rows - 1)
        For i = 0 To pic_rows - 1
            sum_dot = 0
            '   计算每一行上的白点数量
            For j = 0 To pic_cols - 1
                If Me.pic_dt_2_color.Rows(i).ItemArray(j) >= 255 * 3 Then
                    sum_dot = sum_dot + 1
                End If
            Next
            white_rows(i) = sum_dot
        Next

    End Function

    ''' <summary>
    ''' Samples every 10th pixel in both directions, starting at (0,0), and returns the first sample
    ''' whose Color text differs from the corner pixel's. A 25-by-25 image gives 9 samples, at 0, 10
    ''' and 20 on each axis.
    ''' </summary>
    Public Function getMaxColor()
        Dim pic_rows As Integer
        Dim pic_cols As Integer
        Dim i As Integer
        Dim j As Integer
        Dim s_color As String

        Dim p_color As Color

        pic_rows = Me.bmp.Height
        pic_cols = bmp.Width
        For i = 0 To pic_rows - 1 Step 10
            For j = 0 To pic_cols - 1 Step 10
                If i = 0 AndAlso j = 0 Then
                    p_color = bmp.GetPixel(j, i)
                    s_color = p_color.ToString
                Else
                    p_color = bmp.GetPixel(j, i)
                    If s_color <> p_color.ToString Then
                        Return p_color
                    End If
                End If


            Next
        Next


    End Function

    ''' <summary>
    ''' Creates a new ocr object on each call and passes the bitmap with the arguments 0, 0, 100 and
    ''' 100 as they stand, returning the text it gives back.
    ''' </summary>
    Public Function word_ocr(ByVal big_bitmap As Bitmap) As String
        Dim mem_ocr As New ocr

        Dim ocr_text As String
        ocr_text = mem_ocr.RecogText(big_bitmap, 0, 0, 100, 100)
        Return ocr_text
    End Function
    ''' <summary>
    ''' The bmp and Ctl_cut1 parameters hide the fields of the same names here. The loop bounds come
    ''' from the bmp argument, but it reads Me.pic_dt_2_color, which must be at least that size, and
    ''' dr must have "w" and "H" columns.
    ''' </summary>
    Public Function auto_split_div(ByVal dr As DataRow, ByVal Ctl_cut1 As ctl_cut, ByVal old_bmp As Bitmap, ByVal bmp As Bitmap, ByVal old_x As Integer, ByVal old_y As Integer) As Boolean
        Dim pic_rows As Integer
        Dim pic_cols As Integer
        Dim sum_dot As Integer
        Dim top_white_dot As Integer
        Dim height As Integer
        Dim i As Integer
        Dim j As Integer
        Dim line_count As Integer
        Dim x_value As Integer
        Dim y_value As Integer
        Dim w_value As Integer
        Dim h_value As Integer
        Dim mem_y_value As Integer

        Dim col As DataColumn
        Dim row As DataRow
        Dim is_line As Boolean
        Dim mem_dt As DataTable
        Dim new_bmp As Bitmap
        Dim top_height As Integer
        Dim word As String
        Dim old_y_value As Integer
        is_line = False
        pic_rows = bmp.Height
        pic_cols = bmp.Width

        mem_dt = New DataTable
        col = New DataColumn("y", GetType(Integer))
        mem_dt.Columns.Add(col)
        col = New DataColumn("x", GetType(Integer))
        mem_dt.Columns.Add(col)
        col = New DataColumn("w", GetType(Integer))
        mem_dt.Columns.Add(col)
        col = New DataColumn("h", GetType(Integer))
        mem_dt.Columns.Add(col)

        x_value = old_x
        y_value = old_y
        w_value = dr.Item("w")
        h_value = dr.Item("H")
        old_y_value = y_value
        If h_value < 20 Then
            ' Stores y + h/2 in an Integer with banker's rounding, so y = 100 and h = 15 give
            ' 107.5, which becomes 108.
            mem_y_value = (y_value + h_value + y_value) / 2
            new_bmp = New Bitmap(bmp)
        End If

        For i = 0 To pic_rows - 1
            sum_dot = 0
            '   计算每一行上的白点数量
            For j = 0 To pic_cols - 1
                If Me.pic_dt_2_color.Rows(i).ItemArray(j) >= 255 * 3 Then
                    sum_dot = sum_dot + 1
                End If
            Next
            '   根据一行上的白点数量计算出是不是一行,并且根据行之间是不是没有紧挨着划分不同的区域(20),
            '   理论上一个公式会在一个区域中间
            If is_line = False Then
                '    如果现在不是在一行上,确认这一行上的白点是不是超过总数5%
                If sum_dot >= pic_cols * 0.05 Then
                    '    是的话，计算行号(y坐标)

                    top_height = i
                    top_white_dot = sum_dot
                    height = 0
                    '    是行中点
                    line_count = line_count + 1
                    is_line = True
                    old_y_value = y_value + top_height
                End If
            Else
                '    处于行上的话，查看是否该行白点少于3个，是的话，证明不处于行
                If sum_dot < 3 Then
                    is_line = False
                    '    计算高度
                    h_value = height
                    ' With old_y = 100, a band opening at row 10 with 6 counted rows records y =
                    ' 100 + 10 + 3 = 113 and h = 6.
                    old_y_value = y_value + top_height + Int(height / 2)

                    '    计算x位置
                    x_value = old_x
                    '    计算宽度为图片的宽度
                    w_value = pic_cols
                    If h_value < 20 Then
                        mem_y_value = old_y_value
                        new_bmp = New Bitmap(bmp)
                        ' When a band is under 20 rows tall, SimpleOcr.getWord runs on a copy of
                        ' the whole argument bitmap, and the copy is disposed straight after.
                        word = SimpleOcr.getWord(new_bmp)
                        new_bmp.Dispose()
                        Application.DoEvents()
                    End If
                    ' Bands with a height of 0 or 1 are left out of the table.
                    If h_value > 1 Then
                        row = mem_dt.NewRow
                        row.Item("x") = old_x
                        row.Item("y") = y_value + top_height + Int(height / 2)
                        row.Item("w") = w_value
                        row.Item("h") = h_value

                        mem_dt.Rows.Add(row)
                    End If

                Else
                    height = height + 1
                End If
            End If
        Next
        x_value = 0
        h_value = 2
        w_value = bmp.Width
        Ctl_cut1.img.gSetrecord(mem_dt)

    End Function


End Class
