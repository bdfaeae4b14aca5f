''' <summary>
''' Checks clsAspnet, which turns a table describing fields into C# code, client script and form
''' markup. Generator builds a news field table with eight described columns, three fixed rows and
''' any extra rows a test passes, then hands it to dsInit. Each test reads the generated text for
''' one part. Field names come out in camel case, so user_name becomes userName and base_info
''' becomes baseInfo. dirName2 prefixes the generated names.
''' </summary>
Public Class AspnetGeneratorTests
    ''' <summary>
    ''' A field-description table: user_name required and not to be changed on edit, address
    ''' sorted on, then a 标题 row; dsInit appends the blank row.
    ''' </summary>
    Private Shared Function Generator(ByVal ParamArray extra As String()()) As clsAspnet
        Dim fields As New DataTable("news")
        For Each name As String In {"字段名", "提示符", "是否排序命令", "是否添加编辑时候为红色命令", "修改时不可修改", "是否必须", "界面类型", "是否添加编辑时候有正确性检查"}
            fields.Columns.Add(name)
        Next
        ' Each row gives the field name and then one value for each column in order; user_name has
        ' 修改时不可修改 set to "1", so the edit form leaves it out.
        fields.Rows.Add("user_name", "用户名", "0", "1", "1", "未填写", "文本(单行)", "0")
        fields.Rows.Add("address", "地址", "1", "1", "0", "可填写", "文本(单行)", "0")
        ' 界面类型 标题 makes createForm close the current table and open a new one, whose width comes
        ' from narrowFormWidth (80 gives width="80%").
        fields.Rows.Add("base_info", "基本信息", "0", "0", "0", "可填写", "标题", "0")
        ' Extra rows go after the three fixed rows and before the blank row that dsInit appends.
        For Each row As String() In extra
            fields.Rows.Add(row)
        Next
        Dim ds As New DataSet
        ds.Tables.Add(fields)
        ' dirName2 "News" becomes the prefix of generated names such as ClsNews and NewsbyId.
        Dim aspnet As New clsAspnet With {.dirName2 = "News", .narrowFormWidth = 80}
        aspnet.dsInit(ds)
        Return aspnet
    End Function

    <Fact>
    Public Sub DsInitAppendsABlankRowAndSetsTheTable()
        Dim ds As New DataSet
        ds.Tables.Add(New DataTable("news"))
        ds.Tables(0).Columns.Add("字段名")
        ds.Tables(0).Rows.Add("id")
        Dim aspnet As New clsAspnet
        ' dsInit keeps the DataSet's table itself, which Assert.Same checks, and appends one row
        ' whose cells are DBNull, so 1 row becomes 2.
        aspnet.dsInit(ds)
        Assert.Same(ds.Tables(0), aspnet.dt)
        Assert.Equal(2, aspnet.dt.Rows.Count)
        Assert.True(IsDBNull(aspnet.dt.Rows(1)("字段名")))
        Assert.Equal("news", aspnet.getTableName())
    End Sub

    <Fact>
    Public Sub SeekbyNumbersTheNamedFieldsAndUsesAParameterForAddress()
        Dim aspnet As clsAspnet = Generator()
        Dim code As String = aspnet.getSeekby()
        ' Each named row becomes a case numbered by its position, with its prompt as a comment and
        ' its camel-cased name assigned to NewsbyId.
        Assert.Contains("case 0:  //用户名" & vbCrLf & "         NewsbyId = userName;", code)
        Assert.Contains("case 1:  //地址", code)
        Assert.Contains("case 2:  //基本信息", code)
        ' The blank row appended by dsInit yields no case.
        Assert.DoesNotContain("case 3:", code)
        ' address is passed as a SQL parameter rather than assigned to the byId variable.
        Assert.Contains("cmd.Parameters.AddWithValue(""@address"", NewsbyId);", code)
        Assert.DoesNotContain("byId = address;", code)
        ' giveUpSeek switches the whole seek code off.
        aspnet.giveUpSeek = True
        Assert.Equal("", aspnet.getSeekby())
    End Sub

    <Fact>
    Public Sub OrderbyIsASwitchOnlyWhenARowIsFlagged()
        Dim aspnet As clsAspnet = Generator()
        Dim code As String = aspnet.getOrderby()
        Assert.Contains("switch (Sort.Index)", code)
        ' Only address has 是否排序命令 "1", so it alone becomes a case, and it is numbered 0 although
        ' it is the second row.
        Assert.Contains(" case 0:  //地址" & vbCrLf & " orderColumn = ""address"";", code)
        Assert.DoesNotContain("case 1:", code)
        ' With no row flagged, getOrderby gives "" instead of an empty switch.
        aspnet.dt.Rows(1)("是否排序命令") = "0"
        Assert.Equal("", aspnet.getOrderby())
    End Sub

    <Fact>
    Public Sub CreateJSChecksTheFlaggedFieldsInRowOrder()
        Dim code As String = Generator().CreateJS()
        ' Rows whose 是否添加编辑时候为红色命令 is "1" each get a jQuery check that alerts with the field's
        ' prompt; base_info has "0" and gets none.
        Dim user As Integer = code.IndexOf("if(!$(""#userName"").val()){  alert('请填写用户名');")
        Dim address As Integer = code.IndexOf("if(!$(""#address"").val()){  alert('请填写地址');")
        Assert.True(user > 0)
        Assert.True(address > user)
        Assert.DoesNotContain("#baseInfo", code)
        ' The generated function closes with return true.
        Assert.EndsWith(" return true; }", code)
    End Sub

    <Fact>
    Public Sub CreateFormSkipsUnchangeableRowsOnEditAndOpensATableForATitle()
        Dim aspnet As clsAspnet = Generator()
        Dim adding As String = aspnet.createForm(False)
        Assert.Contains("id=""hiddenuserName""", adding)
        Assert.Contains("id=""hiddenaddress""", adding)
        ' Input values are trimmed and copied into ClsNews.sysGrid under the camel-cased name.
        Assert.Contains("ClsNews.sysGrid.userName=userName.Value.Trim();", adding)
        Assert.Contains("</table><table id=""tb3"" width=""80%""", adding)
        Assert.Contains(">基本信息</td>", adding)
        Dim editing As String = aspnet.createForm(True)
        ' On edit, user_name is left out because its 修改时不可修改 is "1", while address stays.
        Assert.DoesNotContain("id=""hiddenuserName""", editing)
        Assert.Contains("id=""hiddenaddress""", editing)
        Assert.Contains("<table id=""tb2""", editing)
    End Sub

    <Fact>
    Public Sub CreateFormReadsQueryStringFieldsAndEmptyCells()
        ' page_no comes from the query string; memo has no 是否必须 and note no 界面类型.
        Dim code As String = Generator({"page_no", "页码", "0", "0", "0", "未端口", "文本(单行)", "0"},
            {"memo", "备注", "0", "0", "0", Nothing, "文本(单行)", "0"},
            {"note", "说明", "0", "0", "0", "可填写", Nothing, "0"}).createForm(False)
        ' 是否必须 "未端口" makes the page read the value from the query string under the camel-cased
        ' name, with "" as the fallback.
        Assert.Contains("string pageNo = !string.IsNullOrEmpty(Request.QueryString[""pageNo""]) ? Request.QueryString[""pageNo""] : """";", code)
        ' With no 是否必须 set, the field is still loaded from sysGrid and HTML-decoded.
        Assert.Contains(" memo.Value = HttpUtility.HtmlDecode((string)ClsNews.sysGrid.memo)", code)
        ' With no 界面类型 set, the field still gets a hidden input.
        Assert.Contains("id=""hiddennote""", code)
    End Sub

    <Fact>
    Public Sub ColorCodeTagsKeywordsBetweenSpaces()
        Dim code As New RichTextBox
        code.Text = "public int x"
        Generator().colorCode(code)
        ' For this input, int, which stands between two spaces, is wrapped in [color] tags, while
        ' public at the start is left alone.
        Assert.Equal("public [color]int[/color] x", code.Text)
    End Sub
End Class
