''' <summary>
''' Generates C#, JavaScript, HTML and SQL source text from a DataTable of per-field settings held
''' in dt, where each row describes one field through columns such as 字段名, 提示符, 界面类型 and 是否必须.
''' dsInit must run first: it stores the DataSet's first table in dt, and almost every generator
''' reads dt without a Nothing check. Each generator walks the rows, turns 字段名 into an identifier
''' with UnderlineToCamel, and concatenates code strings; dirName2 is spliced into names such as
''' ClsNews.sysGrid, and narrowFormWidth sets the width of each table createForm opens. createForm
''' calls the private helpers getInfo, getForHtml and getUploadKeyGuid for each field row it lays
''' out. colorCode is separate: it rewrites a RichTextBox's text so that two keywords are wrapped in
''' [color] tags.
''' </summary>
Public Class clsAspnet
    ''' <summary>
    ''' Holds one row per field. getOrderby is the only method that checks it for Nothing; the
    ''' others read dt.Rows or call dt.Select directly, so they throw until dsInit has set it.
    ''' </summary>
    Public dt As DataTable
    Public databaseType As String = ""
    ''' <summary>
    ''' True makes getSeekby give "".
    ''' </summary>
    Public giveUpSeek As Boolean = False
    ''' <summary>
    ''' The page's name part that the generated code writes after "Cls": "News" gives
    ''' ClsNews.sysGrid.
    ''' </summary>
    Public dirName2 As String = ""
    ''' <summary>
    ''' The width of createForm's tables, in percent.
    ''' </summary>
    Public narrowFormWidth As Integer = 100

    ''' <summary>
    ''' Lower-cases name, drops each underscore and upper-cases the letter after it: "user_name"
    ''' gives "userName", "ADDRESS" gives "address".
    ''' </summary>
    Public Function UnderlineToCamel(ByVal name As String) As String
        ' A leading underscore leaves an empty first part, so "_id" gives "Id". A doubled
        ' underscore leaves an empty middle part that the length check skips, so "a__b" gives
        ' "aB". A Nothing name throws at ToLower.
        Dim parts As String() = name.ToLower().Split("_"c)
        For n As Integer = 1 To parts.Length - 1
            If parts(n).Length > 0 Then
                parts(n) = parts(n).Substring(0, 1).ToUpper() & parts(n).Substring(1)
            End If
        Next
        Return String.Join("", parts)
    End Function

    Public Function getTableName() As String
        Return dt.TableName
    End Function

    ''' <summary>
    ''' Emits one C# switch case per row with a non-empty 字段名. Case numbers come from i, which
    ''' advances only for emitted rows, so they stay consecutive even when blank rows sit between
    ''' them.
    ''' </summary>
    Public Function getSeekby() As String
        If giveUpSeek Then
            Return ""
        End If
        Dim seekbyCode As String = ""
        seekbyCode += "//////////////////////////////////////////////////////////////////" & vbCrLf _
           & " //快速搜索" & vbCrLf _
           & " switch (SeekBy.SelectedIndex)" & vbCrLf _
           & " {" & vbCrLf

        Dim i As Integer = 0

        If dt.Rows.Count > 0 Then
            For Each drv As DataRow In dt.Rows
                If Not (IsDBNull(drv("字段名")) OrElse CStr(drv("字段名")).Length = 0) Then
                    seekbyCode += "     case " & i & ":  //" & drv("提示符") & vbCrLf
                    ' Field names that camel-case to exactly "address" (for example "ADDRESS") get
                    ' a where-clause and an SQL parameter instead of a plain assignment. With
                    ' dirName2 "News" and field "user_name", the other branch writes "NewsbyId =
                    ' userName;".
                    If Not UnderlineToCamel(CStr(drv("字段名"))) = "address" Then
                        seekbyCode += "         " & dirName2 & "byId = " & UnderlineToCamel(CStr(drv("字段名"))) & ";" & vbCrLf _
                        & "         break;" & vbCrLf
                    Else
                        seekbyCode += "         " & dirName2 & "strWhere += " & dirName2 & "byId == @address;" & vbCrLf _
                        & "         cmd.Parameters.AddWithValue(""@address"", " & dirName2 & "byId);" & vbCrLf _
                        & "         break;" & vbCrLf
                    End If
                    i += 1
                End If
            Next
        End If

        seekbyCode += " }" & vbCrLf

        Return seekbyCode
    End Function

    ''' <summary>
    ''' Only rows whose 是否排序命令 equals 1 become sort cases. When none match, the method returns ""
    ''' with no switch header and no closing brace, because the closing brace is added only when the
    ''' header was written.
    ''' </summary>
    Public Function getOrderby() As String
        Dim orderByCode As String = ""

        If Not dt Is Nothing Then
            If dt.Rows.Count > 0 Then
                Dim drvs As DataRow() = dt.Select("是否排序命令 = 1")
                If drvs.Length > 0 Then
                    For Each drv As DataRow In drvs
                        ' The header is written at most once, by the first matching row, and Exit
                        ' For stops the scan there. CStr of a numeric 1 is "1", so the string test
                        ' agrees with the Select filter.
                        If CStr(drv("是否排序命令")) = "1" Then
                            orderByCode = "  /////////////////////////////////////////////////////////////////" & vbCrLf _
                            & " //排序" & vbCrLf _
                            & " switch (Sort.Index)" & vbCrLf _
                            & " {" & vbCrLf
                            Exit For
                        End If
                    Next

                    Dim i As Integer = 0
                    ' For matching rows "user_name" and "create_time", this writes case 0 with
                    ' orderColumn = "userName" and case 1 with "createTime". Rows with a null 字段名
                    ' are skipped without using up a case number.
                    For Each drv As DataRow In drvs
                        If CStr(drv("是否排序命令")) = "1" AndAlso Not IsDBNull(drv("字段名")) Then
                            orderByCode += " case " & i & ":  //" & drv("提示符") & vbCrLf _
                            & " orderColumn = """ & UnderlineToCamel(CStr(drv("字段名"))) & """;" & vbCrLf _
                            & " break;" & vbCrLf
                            i += 1
                        End If
                    Next
                End If
            End If
        End If

        If Not orderByCode = "" Then
            orderByCode += " }" & vbCrLf
        End If

        Return orderByCode
    End Function
    ''' <summary>
    ''' Unlike getCheckAddEdit, this always returns a complete CheckAddEdit function; with no
    ''' flagged rows, its body is only "return true".
    ''' </summary>
    Public Function CreateJS() As String
        Dim UserControlCode As String = "function CheckAddEdit(){ " & vbCrLf

        Dim drvs As DataRow() = dt.Select("是否添加编辑时候为红色命令 = 1")

        If drvs.Length > 0 Then
            Dim i As Integer = 0
            For Each drv As DataRow In drvs
                If CStr(drv("是否添加编辑时候为红色命令")) = "1" Then
                    If Not (IsDBNull(drv("提示符")) OrElse CStr(drv("提示符")).Length = 0) _
                    AndAlso Not (IsDBNull(drv("字段名")) OrElse CStr(drv("字段名")).Length = 0) Then
                        ' Each check is jQuery based: an empty value in the element whose id is
                        ' the camel-cased field name triggers an alert, moves focus to that
                        ' element and stops the function with false.
                        UserControlCode += " if(!$(""#" & UnderlineToCamel(drv("字段名")) & """).val()){  alert('请填写" & drv("提示符") & "');$(""#" & UnderlineToCamel(drv("字段名")) & """).focus();return false;}" & vbCrLf

                    End If
                End If
            Next

        End If
        UserControlCode += " return true; }"


        Return UserControlCode
    End Function
    ''' <summary>
    ''' Lays out one table row per field that has non-empty 是否必须 and 提示符 values and whose 是否必须 is
    ''' not "未端口". With modFlag True, rows whose 修改时不可修改 is "1" are also left out of the form.
    ''' </summary>
    Public Function createForm(ByVal modFlag As Boolean) As String

        Dim htmlFormCode As String = ""

        Dim i As Integer = 0

        Dim rowOpen As Boolean = False
        Dim n As Integer = 0

        If dt.Rows.Count > 0 Then
            For Each drv As DataRow In dt.Rows
                If modFlag AndAlso Not (IsDBNull(drv("修改时不可修改")) OrElse CStr(drv("修改时不可修改")).Length = 0) _
                AndAlso CStr(drv("修改时不可修改")) = "1" Then
                    ' Jumping to nextRow still advances i, so i keeps counting every row, skipped or
                    ' not.
                    GoTo nextRow
                ElseIf Not (IsDBNull(drv("是否必须")) OrElse CStr(drv("是否必须")).Length = 0) _
                AndAlso Not CStr(drv("是否必须")) = "未端口" _
                AndAlso Not (IsDBNull(drv("提示符")) OrElse CStr(drv("提示符")).Length = 0) Then


                    ' n counts only the rows that reach layout, so a 标题 row that is the third such
                    ' row opens a table with the id "tb3".
                    n += 1

                    ' A field row's last cell is closed only when the next laid-out row arrives,
                    ' or after the loop, so the code that follows for the same field lands inside
                    ' that cell.
                    If rowOpen Then
                        rowOpen = False
                        htmlFormCode += "</td>"
                        htmlFormCode += "</tr>"
                    End If


                    ' A DBNull 界面类型 turns into "" through ToString, so it takes the first case
                    ' together with the listed control types.
                    Select Case drv("界面类型").ToString()
                        Case "文本(单行)", "文本(多行)", "编辑器", "单选按钮", "下拉框", "下拉框(表默认数据)", "多重下拉列表", "上传控件(单个)", "上传控件(多个)", "获取当前经纬度", ""

                            htmlFormCode += "<tr>"
                            htmlFormCode += " <td class=""tableRightTd_BlueFont"">" & CStr(drv("提示符")) & "：</td>"
                            htmlFormCode += " <td class=""tableRightTd"" colspan=""3"" style=""text-align:left"">"
                            htmlFormCode += " <input type=""hidden"" id=""hidden" & UnderlineToCamel(CStr(drv("字段名"))) & """ runat=""server"" />"
                            ' getInfo and getForHtml each walk the whole table rather than only
                            ' the current row, so every laid-out field row receives the statements
                            ' for all qualifying fields.
                            htmlFormCode += getInfo()
                            htmlFormCode += getForHtml()
                            rowOpen = True

                            If drv("界面类型").ToString() = "上传控件(单个)" OrElse drv("界面类型").ToString() = "上传控件(多个)" Then
                                htmlFormCode += getUploadKeyGuid()
                            End If

                            ' With rowOpen set to False, neither the next field row nor the check
                            ' after the loop writes closing tags for this row.
                            If drv("界面类型").ToString() = "获取当前经纬度" Then
                                rowOpen = False
                            End If


                        Case "标题"
                            ' A 标题 row closes the current table and opens a new one headed by the
                            ' 提示符 text in a cell spanning four columns. Any open field row has
                            ' already been closed by the check above.
                            htmlFormCode += "</table>"
                            htmlFormCode += "<table id=""tb" & n & """ width=""" & narrowFormWidth & "%"" border=""1"" align=""center"" cellpadding=""1"" cellspacing=""1"" bordercolor=""#000000"" style=""border-collapse:collapse; margin-bottom:10px"">"
                            htmlFormCode += "<tr>"
                            htmlFormCode += "<td style=""text-align:center; font-weight:bold;height:27;"" class=""tableTopTd"" colspan=""4"" bgcolor=""#DDE1E3"">" & drv("提示符") & "</td>"
                            htmlFormCode += "</tr>"

                    End Select
                End If
nextRow:
                i += 1
            Next
        End If
        If rowOpen Then
            htmlFormCode += "</td>"
            htmlFormCode += "</tr>"
        End If

        Return htmlFormCode
    End Function

    ''' <summary>
    ''' Emits statements that copy a trimmed control Value into the sysGrid field. Only types
    ''' outside the excluded list get one, such as the two 文本 types or any unlisted type. Field
    ''' "user_name" with dirName2 "News" gives "ClsNews.sysGrid.userName=userName.Value.Trim();"
    ''' followed by the 提示符 as a comment.
    ''' </summary>
    Private Function getInfo() As String
        Dim getInfoCode As String = ""


        If dt.Rows.Count > 0 Then
            For Each drv As DataRow In dt.Rows

                If Not (IsDBNull(drv("界面类型")) OrElse CStr(drv("界面类型")).Length = 0) AndAlso Not (IsDBNull(drv("字段名")) OrElse CStr(drv("字段名")).Length = 0) _
                AndAlso Not (IsDBNull(drv("提示符")) OrElse CStr(drv("提示符")).Length = 0) Then

                    If Not CStr(drv("界面类型")) = "" AndAlso Not CStr(drv("界面类型")) = "单选按钮" AndAlso Not CStr(drv("界面类型")) = "多重下拉列表" AndAlso Not CStr(drv("界面类型")) = "上传控件(单个)" AndAlso Not CStr(drv("界面类型")) = "下拉框(表默认数据)" _
                    AndAlso Not CStr(drv("界面类型")) = "下拉框" AndAlso Not CStr(drv("界面类型")) = "上传控件(多个)" AndAlso Not CStr(drv("界面类型")) = "获取当前经纬度" AndAlso Not CStr(drv("界面类型")) = "编辑器" Then
                        getInfoCode += " Cls" & dirName2 & ".sysGrid." & UnderlineToCamel(CStr(drv("字段名"))) & "=" & UnderlineToCamel(CStr(drv("字段名"))) & ".Value.Trim();	//" & drv("提示符") & vbCrLf
                    End If
                End If


            Next
        End If


        Return getInfoCode
    End Function
    ''' <summary>
    ''' Emits statements that fill each control from ClsXxx.sysGrid, where Xxx is dirName2, with one
    ''' shape per 界面类型. Rows lacking a type, field name or 提示符 add nothing.
    ''' </summary>
    Private Function getForHtml() As String

        Dim forhtmlCode As String = ""

        If dt.Rows.Count > 0 Then
            For Each drv As DataRow In dt.Rows

                If Not (IsDBNull(drv("界面类型")) OrElse CStr(drv("界面类型")).Length = 0) AndAlso Not (IsDBNull(drv("字段名")) OrElse CStr(drv("字段名")).Length = 0) _
                AndAlso Not (IsDBNull(drv("提示符")) OrElse CStr(drv("提示符")).Length = 0) Then

                    Select Case CStr(drv("界面类型"))
                        Case "文本(单行)"
                            ' A 是否必须 of "未端口" makes the field read from the query string into a
                            ' local string, using "" when the parameter is absent, instead of
                            ' being loaded into a control.
                            If drv("是否必须").ToString() = "未端口" Then

                                forhtmlCode += " //" & CStr(drv("提示符")) & vbCrLf _
                                & "string " & UnderlineToCamel(CStr(drv("字段名"))) & " = !string.IsNullOrEmpty(Request.QueryString[""" & UnderlineToCamel(CStr(drv("字段名"))) & """]) ? Request.QueryString[""" & UnderlineToCamel(CStr(drv("字段名"))) & """] : """";" & vbCrLf

                            Else

                                forhtmlCode += " " & UnderlineToCamel(CStr(drv("字段名"))) & ".Value = HttpUtility.HtmlDecode((string)Cls" & dirName2 & ".sysGrid." & UnderlineToCamel(CStr(drv("字段名"))) & ").Trim().Replace(""\r\n"", ""<br/>"");	//" & drv("提示符") & vbCrLf

                            End If
                        Case "文本(多行)", "编辑器"
                            If drv("是否必须").ToString() = "未端口" Then

                                forhtmlCode += " //" & CStr(drv("提示符")) & vbCrLf _
                                 & "string " & UnderlineToCamel(CStr(drv("字段名"))) & " = !string.IsNullOrEmpty(Request.QueryString[""" & UnderlineToCamel(CStr(drv("字段名"))) & """]) ? Request.QueryString[""" & UnderlineToCamel(CStr(drv("字段名"))) & """] : """";" & vbCrLf

                            Else

                                forhtmlCode += " " & UnderlineToCamel(CStr(drv("字段名"))) & ".Value=  Cls" & dirName2 & ".sysGrid." & UnderlineToCamel(CStr(drv("字段名"))) & ".Trim();	//" & drv("提示符") & vbCrLf

                            End If

                        Case "单选按钮"
                            ' The generated code clears every item's Selected flag first and then
                            ' selects the item indexed by the stored sysGrid value, so exactly one
                            ' item ends up selected.
                            forhtmlCode += " for (int i = 0; i < " & UnderlineToCamel(CStr(drv("字段名"))) & ".Items.Count; i++)" & vbCrLf _
                              & " {" & vbCrLf _
                              & "    " & UnderlineToCamel(CStr(drv("字段名"))) & ".Items[i].Selected = false;" & vbCrLf _
                              & " }" & vbCrLf _
                              & " " & UnderlineToCamel(CStr(drv("字段名"))) & ".Items[Cls" & dirName2 & ".sysGrid." & UnderlineToCamel(CStr(drv("字段名"))) & "].Selected = true;	//" & drv("提示符") & vbCrLf

                        Case "下拉框", "下拉框(表默认数据)"

                            forhtmlCode += " " & UnderlineToCamel(CStr(drv("字段名"))) & ".Value=  Cls" & dirName2 & ".sysGrid." & UnderlineToCamel(CStr(drv("字段名"))) & ".Trim();	//" & drv("提示符") & vbCrLf

                        Case "上传控件(单个)"

                            forhtmlCode += " //" & drv("提示符") & vbCrLf _
                             & UnderlineToCamel(CStr(drv("字段名"))) & ".HrefUrl =Cls" & dirName2 & ".sysGrid." & UnderlineToCamel(CStr(drv("字段名"))) & "; 	//" & drv("提示符") & vbCrLf _
                             & UnderlineToCamel(CStr(drv("字段名"))) & ".MyUploadStatus = EnumUploadStatus.编辑;" & vbCrLf

                        Case "上传控件(多个)"

                            ' The stored value is split on '/', and each piece becomes one photo
                            ' entry in edit state.
                            forhtmlCode += " //" & drv("提示符") & vbCrLf _
                             & " string[] " & UnderlineToCamel(CStr(drv("字段名"))) & "Array = Cls" & dirName2 & ".sysGrid." & UnderlineToCamel(CStr(drv("字段名"))) & ".Split('/');	//" & drv("提示符") & vbCrLf _
                             & " foreach (string item in " & UnderlineToCamel(CStr(drv("字段名"))) & "Array)" & vbCrLf _
                             & " {" & vbCrLf _
                             & "         GridviewHrefPhoto1.DataList.Add(new PhotoModel(item, EnumUploadStatus.编辑));" & vbCrLf _
                             & " }" & vbCrLf

                        Case "获取当前经纬度"

                            ' The stored value is split on ',', and piece 0 goes to the longitude
                            ' label and piece 1 to the latitude label. When the field has no
                            ' value, both labels are set to "".
                            forhtmlCode += " //" & drv("提示符") & vbCrLf _
                            & " bool is" & UnderlineToCamel(CStr(drv("字段名"))) & "HaveValue = Cls" & dirName2 & ".sysGrid.is" & UnderlineToCamel(CStr(drv("字段名"))) & "HaveValue;	//" & drv("提示符") & vbCrLf _
                            & " if(is" & UnderlineToCamel(CStr(drv("字段名"))) & "HaveValue)" & vbCrLf _
                            & " {" & vbCrLf _
                            & "         hiddencurlngandLat.Value = Cls" & dirName2 & ".sysGrid." & UnderlineToCamel(CStr(drv("字段名"))) & ";" & vbCrLf _
                            & "         string[] split = Cls" & dirName2 & ".sysGrid." & UnderlineToCamel(CStr(drv("字段名"))) & ".Split(',');" & vbCrLf _
                            & "         labelcurlongitude.Text = split[0];" & vbCrLf _
                            & "         labelcurlatitude.Text = split[1];" & vbCrLf _
                            & " }" & vbCrLf _
                            & " else" & vbCrLf _
                            & " {" & vbCrLf _
                            & "         labelcurlongitude.Text = """";" & vbCrLf _
                            & "         labelcurlatitude.Text = """";" & vbCrLf _
                            & " }" & vbCrLf


                    End Select

                End If

            Next
        End If

        Return forhtmlCode


    End Function

    ''' <summary>
    ''' Emits a fresh Guid assignment for each single- or multi-upload row in the table, not only
    ''' for the row being laid out.
    ''' </summary>
    Private Function getUploadKeyGuid() As String

        Dim forhtmlCode As String = ""

        If dt.Rows.Count > 0 Then
            For Each drv As DataRow In dt.Rows

                If Not (IsDBNull(drv("界面类型")) OrElse CStr(drv("界面类型")).Length = 0) AndAlso Not (IsDBNull(drv("字段名")) OrElse CStr(drv("字段名")).Length = 0) _
                AndAlso Not (IsDBNull(drv("提示符")) OrElse CStr(drv("提示符")).Length = 0) Then

                    Select Case CStr(drv("界面类型"))

                        Case "上传控件(单个)"

                            forhtmlCode += "	SimgleUploadkeyguid = Guid.NewGuid().ToString();" & vbCrLf _
                              & "  " & UnderlineToCamel(CStr(drv("字段名"))) & ".KeyGuid = SimgleUploadkeyguid;	//" & drv("提示符") & vbCrLf

                        Case "上传控件(多个)"

                            forhtmlCode += " GridviewHrefPhoto1.KeyGuid = Guid.NewGuid().ToString();	//" & drv("提示符") & vbCrLf

                    End Select

                End If

            Next
        End If

        Return forhtmlCode


    End Function

    ''' <summary>
    ''' Returns "" when no row has 是否添加编辑时候为红色命令 equal to 1. Otherwise the function it builds checks
    ''' the ids through plain document.getElementById rather than jQuery.
    ''' </summary>
    Private Function getCheckAddEdit() As String

        Dim UserControlCode As String = ""
        Dim drvs As DataRow() = dt.Select("是否添加编辑时候为红色命令 = 1")
        If Not drvs Is Nothing Then
            If drvs.Length > 0 Then
                UserControlCode = " function CheckAddEdit() {" & vbCrLf
                For Each drv As DataRow In drvs
                    If CStr(drv("是否添加编辑时候为红色命令")) = "1" AndAlso Not (IsDBNull(drv("提示符")) OrElse CStr(drv("提示符")).Length = 0) _
                    AndAlso Not (IsDBNull(drv("字段名")) OrElse CStr(drv("字段名")).Length = 0) Then
                        UserControlCode += " if (document.getElementById('" & UnderlineToCamel(drv("字段名")) & "').value == ("""")) { alert('请填写" & drv("提示符") & "'); document.getElementById('" & UnderlineToCamel(drv("字段名")) & "').focus(); return false; } " & vbCrLf
                    End If

                Next
                UserControlCode += "  return true; }  " & vbCrLf
            End If


        End If

        Return UserControlCode
    End Function

    Private Function getCheckAddEditIsEnglish() As String

        Dim UserControlCode As String = ""
        Dim drvs As DataRow() = dt.Select("是否添加编辑时候有正确性检查 = 1")

        If Not drvs Is Nothing Then
            If drvs.Length > 0 Then
                UserControlCode = " function CheckAddEditisEnglish() {" & vbCrLf
                For Each drv As DataRow In drvs

                    If CStr(drv("是否添加编辑时候有正确性检查")) = "1" AndAlso Not (IsDBNull(drv("提示符")) OrElse CStr(drv("提示符")).Length = 0) _
                    AndAlso Not (IsDBNull(drv("字段名")) OrElse CStr(drv("字段名")).Length = 0) Then

                        ' The key joins the camel-cased name with 是否必须, so field "QQ" marked "可填写"
                        ' gives "qq可填写". "mobile_tel" camel-cases to "mobileTel" and matches none
                        ' of the cases; only names that lower-case to exactly phone, mobiletel or
                        ' qq get a pattern.
                        Dim typ As String = UnderlineToCamel(drv("字段名")) & "" & drv("是否必须")
                        Dim goodForm As String = ""
                        Select Case typ
                            Case "phone未填写"
                                goodForm = "/^[\d-]*$/g"
                            Case "phone可填写"
                                goodForm = "/^([\d-])*$/g"
                            Case "mobiletel未填写", "mobiletel可填写", "qq未填写", "qq可填写"
                                goodForm = "/^[\d]*$/g"
                                '	唯一有问题的就是除了数字，还不够就不能操作
                        End Select

                        ' Fields whose key matches no case produce no check. The generated test
                        ' does nothing on a match and alerts, refocuses and returns false
                        ' otherwise.
                        If (goodForm.Length > 0) Then
                            UserControlCode += _
                            " if ($(""#" & UnderlineToCamel(drv("字段名")) & """).val().match(" & goodForm & "));else {" _
                             & "	alert(""请填写合法的" & drv("提示符") & "."");" _
                             & "	$(""#" & UnderlineToCamel(drv("字段名")) & """).focus();" _
                             & "	return false;" _
                             & "}" & vbCrLf
                        End If
                    End If
                Next

                UserControlCode += " return true; }" & vbCrLf
            End If
        End If

        Return UserControlCode
    End Function

    Private Function getEmptyCode() As String
        Return ""
    End Function
    Public Function createAddCode() As String
        ' Uses the SQL Server @@IDENTITY function to store the last identity value generated in
        ' the session into @DBbackid.
        Dim addCode As String = "declare @DBbackid int" & vbCrLf & vbCrLf & "	select @DBbackid = @@IDENTITY " & vbCrLf & vbCrLf
        Return addCode
    End Function
    Public Function createEditCode() As String

        Dim editCode As String = ""

        Return editCode
    End Function

    Public Function createAddEditCode() As String

        Dim addEditCode As String = ""
        Dim tableName As String = getTableName()

        Return addEditCode
    End Function

    Public Function createViewRecord() As String

        Dim viewRecord As String = ""
        Return viewRecord
    End Function
    Public Function createOftenUseCode() As String

        Dim oftenUseCode As String = ""

        Return oftenUseCode
    End Function

    ''' <summary>
    ''' Appends one blank row to the first table, but only when that table already has rows, and
    ''' only then points dt at it. The blank row's null columns fail the non-empty checks in the
    ''' generators. A Nothing ds is returned unchanged and leaves dt as it was.
    ''' </summary>
    Public Function dsInit(ByVal ds As DataSet) As DataSet

        If Not ds Is Nothing Then
            If ds.Tables(0).Rows.Count > 0 Then
                ds.Tables(0).Rows.Add(ds.Tables(0).NewRow)
                dt = ds.Tables(0)
            End If
        End If

        Return ds
    End Function
    ''' <summary>
    ''' Rebuilds the text from scratch, copying untouched spans from tempIndex onward. Only tokens
    ''' that sit between two spaces are compared, so a keyword at the very start or end, or one next
    ''' to a line break, is left untagged.
    ''' </summary>
    Public Sub colorCode(ByVal code As RichTextBox)

        Dim source As String = code.Text
        Dim keyArray As String() = {"int", "partial"}

        Dim keyLength As Integer() = New Integer(keyArray.Length - 1) {}
        For n As Integer = 0 To keyArray.Length - 1
            keyLength(n) = keyArray(n).Length
        Next

        code.Text = ""

        Const startTag As String = "[color]"
        Const endTag As String = "[/color]"

        Dim startIndex As Integer = 0
        Dim tempIndex As Integer = startIndex


        Do
            Dim startFindIndex As Integer = source.IndexOf(" ", startIndex)

            If startFindIndex < 0 Then
                Exit Do
            End If


            Dim endFindIndex As Integer = source.IndexOf(" ", startFindIndex + 1)

            If endFindIndex < 0 Then
                Exit Do
            End If

            Dim findLength As Integer = endFindIndex - startFindIndex - 1

            For n As Integer = 0 To keyArray.Length - 1
                ' For "public partial class", the spaces at 6 and 14 bound the token "partial",
                ' whose length is 7. The output becomes "public [color]partial[/color]", tempIndex
                ' moves to 14, and the final append adds " class".
                If findLength = keyLength(n) AndAlso source.Substring(startFindIndex + 1, findLength) = keyArray(n) Then
                    code.Text += source.Substring(tempIndex, startFindIndex - tempIndex + 1) & startTag & source.Substring(startFindIndex + 1, findLength) & endTag
                    tempIndex = endFindIndex
                End If
            Next
            ' The next search starts at the closing space, which then serves as the opening space
            ' of the following token, so adjacent words are all examined.
            startIndex = endFindIndex
        Loop

        code.Text += source.Substring(tempIndex)


    End Sub

End Class
