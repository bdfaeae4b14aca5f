' The library's one example: does the host program's part for a few of its classes and prints
' what they give. Start it with a picture's path to see that picture cut into regions.
Module Example
    Sub Main(ByVal args As String())
        ' PHP code to add a row to a small table.
        Dim news As New DataTable("news")
        news.Columns.Add("id")
        news.Columns.Add("title")
        news.Columns.Add("content")
        Dim php As New clsPhp With {.dt = news}
        Console.WriteLine(php.createAddCode())

        ' A 2 by 2 HTML table.
        Dim table As New html.Table
        table.init()
        table.Width = 200
        For i As Integer = 0 To 1
            table.Rows.Add(New html.Row With {.Height = 30})
            table.Columns.Add(New html.Column With {.Width = 100})
        Next
        For r As Integer = 0 To 1
            For c As Integer = 0 To 1
                table.Cells.Add(New html.Cell With {.Rs = r, .Cs = c, .Text = "cell " & r & "," & c})
            Next
        Next
        Console.WriteLine(table.get_html())

        ' A string encrypted and decrypted back.
        Dim sealed As String = New EncryptionClass("welvidor", "welvidor page key 24 chr", "8 bytes!", 0).EncryptionString
        Console.WriteLine("decrypted: " & New EncryptionClass(sealed, "welvidor page key 24 chr", "8 bytes!", 1).DecryptionString)

        ' A picture cut into regions.
        If args.Length > 0 Then
            Dim picture As New Bitmap(args(0))
            Dim pic As New pic_Distinguish With {.bmp = picture, .bmp_2_color = picture, .Ctl_cut1 = New ctl_cut,
                .pic_dt = New DataTable, .pic_dt_2_color = New DataTable, .pic_dt_color_change = New DataTable}
            pic.init()
            pic.dlg_progress.Close()
            pic.auto_cut()
            For Each region As DataRow In pic.Ctl_cut1.img.records.Rows
                Console.WriteLine("region x={0} y={1} w={2} h={3}", region("x"), region("y"), region("w"), region("h"))
            Next
        End If

        ' The CSS style dialog; its CSS text once it is closed.
        Using dialog As New dlg_css
            dialog.ShowDialog()
            Console.WriteLine(dialog.RichTextBox1.Text)
        End Using
    End Sub
End Module
