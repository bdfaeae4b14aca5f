Public Class PhpGeneratorTests
    Private Shared Function NewsGenerator() As clsPhp
        Dim news As New DataTable("news")
        news.Columns.Add("id")
        news.Columns.Add("title")
        news.Columns.Add("content")
        Return New clsPhp With {.dt = news}
    End Function

    <Fact>
    Public Sub SqlNamesTheTableAndEveryColumn()
        Dim php As clsPhp = NewsGenerator()
        Dim insert As String = php.createInsert()
        Dim update As String = php.createUpdate()
        Dim seek As String = php.createSelect()
        Assert.Contains("insert into NEWS(", insert)
        Assert.Contains("update NEWS set", update)
        Assert.Contains("SELECT id,title FROM news WHERE ", seek)
        For Each column As String In {"id", "title", "content"}
            Assert.Contains("'" & column & "'", insert)
            Assert.Contains("'{\$row[" & column & "]}'", insert)
            Assert.Contains(column & "= '{\$row[" & column & "]}'", update)
            Assert.Contains(column & "='{\$row[" & column & "]}'", seek)
        Next
        Assert.Equal("id,title", php.getOrderby())
    End Sub

    <Fact>
    Public Sub AddCodeChecksForAnExistingRowThenInserts()
        Dim php As clsPhp = NewsGenerator()
        Dim code As String = php.createAddCode()
        Dim check As Integer = code.IndexOf("SELECT count(*) AS cnt FROM news WHERE ")
        Assert.True(check > 0)
        Assert.True(code.IndexOf(php.createInsert()) > check)
        Assert.Contains("if($row['CNT']>0){", code)
    End Sub

    <Fact>
    Public Sub ColorCodeGreysOnlyAroundTheDataList()
        ' Mono's RichTextBox keeps one selection colour, not one for each character, so the test
        ' reads where the last part greyed starts: just after the end marker's start.
        Dim php As clsPhp = NewsGenerator()
        Dim code As New RichTextBox
        code.Text = "no list"
        php.colorCode(code)
        Assert.NotEqual(Color.Gray, code.SelectionBackColor)
        code.Text = "head" & vbLf & "<!--data_list_start-->" & vbLf & "row" & vbLf & "<!--data_list_end-->" & vbLf & "tail"
        php.colorCode(code)
        Assert.Equal(Color.Gray, code.SelectionBackColor)
        Assert.Equal(code.Text.IndexOf("<!--data_list_end-->") + 1, code.SelectionStart)
    End Sub
End Class
