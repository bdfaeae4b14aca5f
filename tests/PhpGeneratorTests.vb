''' <summary>
''' Checks clsPhp, which builds PHP page code from the columns of its DataTable dt. NewsGenerator
''' gives it a news table with id, title and content, and each test reads the generated strings for
''' SQL, forms, script and whole pages. Insert and update SQL name the table upper-cased as NEWS,
''' while select and count SQL keep it as news.
''' </summary>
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
        ' Each SQL string is in double quotes, so its single-quoted values end nothing, and takes
        ' the posted values that varInit loads into plain variables.
        Dim insert As String = php.createInsert()
        Dim update As String = php.createUpdate()
        ' Column names are separated by vbCr and two tabs.
        Assert.Contains("$seekSql = ""insert into NEWS(" & vbCr & vbTab & vbTab & "id," & vbTab & vbTab & "title," & vbTab & vbTab & "content) values(", insert)
        Assert.Contains("'{$id}'," & vbTab & vbTab & "'{$title}'," & vbTab & vbTab & "'{$content}')"";", insert)
        Assert.Contains("$seekSql = ""update NEWS set", update)
        For Each column As String In {"id", "title", "content"}
            Assert.Contains(column & "= '{$" & column & "}'", update)
        Next
        ' The update matches ID against $md5Id rather than against a column value.
        Assert.Contains(" where ID='{$md5Id}'"";", update)
        ' Select ANDs one equality test for each column.
        Assert.Contains("$seekSql=""SELECT * FROM news WHERE id='{$id}' AND title='{$title}' AND content='{$content}'"";", php.createSelect())
        ' For these three columns getOrderby gives id,title, leaving content out.
        Assert.Equal("id,title", php.getOrderby())
    End Sub

    <Fact>
    Public Sub AddCodeChecksForAnExistingRowThenInserts()
        Dim php As clsPhp = NewsGenerator()
        Dim code As String = php.createAddCode()
        Dim check As Integer = code.IndexOf("SELECT count(*) AS cnt FROM news WHERE ")
        Assert.True(check > 0)
        ' The insert comes after the count of matching rows, so it runs only once that check has
        ' been made.
        Assert.True(code.IndexOf(php.createInsert()) > check)
        ' The count is read as CNT, upper case, though the SQL names it cnt.
        Assert.Contains("if($row['CNT']>0){", code)
    End Sub

    <Fact>
    Public Sub PageCodeQuotesAndNamesWhatItUses()
        Dim php As clsPhp = NewsGenerator()
        ' An empty action posts the form back to the same page.
        Assert.Contains("<form name=""form1"" id=""form1"" action=""""", php.createForm(False))
        ' The edit form fills each input from the PHP variable of the same name.
        Assert.Contains("<input type='text' name='title' value='<?php echo $title; ?>'>", php.createForm(True))
        Dim js As String = php.CreateJS()
        Assert.Contains("$(""#form1"").validate();", js)
        ' validate is chained directly on the selector, not on an indented line of its own.
        Assert.DoesNotContain(vbTab & "    .validate", js)
        Dim page As String = php.createAddEditCode()
        ' Quotes inside the PHP string are escaped with backslashes so the onChange attribute
        ' survives inside $jsAttr.
        Assert.Contains("$jsAttr=""onChange=\""if(this.options[", page)
        Assert.Contains(".value=self.location.href}\"""";", page)
        ' Language files are included from the path in $tp and the language in $LG.
        Assert.Contains("include_once($tp.'/language/'.$LG.'/radioButtonChoosePhp.php');", page)
        ' A failed delete alerts a message from $language and then goes back one page.
        Assert.Contains("echo '<script>alert(""'.$language['SY_DELDATA_DATAF'].'"");window.history.go(-1);</script>';", php.createDelOne())
    End Sub

    <Fact>
    Public Sub ColorCodeGreysOnlyAroundTheDataList()
        ' Mono's RichTextBox keeps one selection colour, not one for each character, so the test
        ' reads where the last part greyed starts: just after the end marker's start.
        Dim php As clsPhp = NewsGenerator()
        Dim code As New RichTextBox
        code.Text = "no list"
        php.colorCode(code)
        ' Text without the data list markers gets no grey.
        Assert.NotEqual(Color.Gray, code.SelectionBackColor)
        code.Text = "head" & vbLf & "<!--data_list_start-->" & vbLf & "row" & vbLf & "<!--data_list_end-->" & vbLf & "tail"
        php.colorCode(code)
        ' With both markers present, the last selection made is grey.
        Assert.Equal(Color.Gray, code.SelectionBackColor)
        Assert.Equal(code.Text.IndexOf("<!--data_list_end-->") + 1, code.SelectionStart)
    End Sub
End Class
