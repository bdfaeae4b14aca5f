''' <summary>
''' Builds fragments of PHP, HTML and jQuery source text from the table and columns held in dt,
''' returning each fragment as a string for the caller to put together into page files. The simple
''' builders turn each column into a declaration, assignment, form field, SQL term or template cell.
''' createAddCode, createEditCode and createAddEditCode call those builders in a fixed order, so
''' that the emitted PHP assigns column variables before the interpolated SQL that reads them.
''' colorCode works on the finished text in a RichTextBox, shading everything outside the
''' data_list_start and data_list_end markers. The builders share no state beyond dt and
''' databaseType.
''' </summary>
Public Class clsPhp
    ''' <summary>
    ''' Every builder reads dt.TableName and dt.Columns, so dt must be set before any method is
    ''' called; column order here decides the order of fields, SQL terms and cells in all output.
    ''' </summary>
    Public dt As DataTable
    Public databaseType As String

    Public Function createCheckExist() As String
        Dim str As String
        ' str starts as Nothing, which VB concatenation treats as an empty string. The emitted PHP
        ' counts rows that match every column at once, and the WHERE clause comes from getSeekby.
        str = str + vbTab + "$seekSql=""SELECT count(*) AS cnt FROM " & LCase(dt.TableName) & " WHERE " & getSeekby() & """;" + vbCr

        str = str + vbTab + "try{" + vbCr
        str = str + vbTab + vbTab + "$cursor=$oraConn->prepare($seekSql);" + vbCr
        str = str + vbTab + vbTab + "$cursor->execute();" + vbCr
        str = str + vbTab + vbTab + "$row=$cursor->fetchRow();" + vbCr
        str = str + vbTab + "}catch(Exception $e){" + vbCr
        str = str + vbTab + vbTab + "die('校验是否已经存在时候出现错误:'.$e->getCode().' - '.$e->getMessage());" + vbCr
        str = str + vbTab + "}" + vbCr

        ' Checks run in order in the generated PHP: a failed fetch stops the page first, then a
        ' nonzero count stops it before any insert or update that follows.
        str = str + vbTab + "if(!$row){" + vbCr
        str = str + vbTab + vbTab + "die('查询不到任何对应的数据，请重新检索');" + vbCr
        str = str + vbTab + "}" + vbCr

        ' The count is read under the upper-case key CNT even though the SQL alias is written in
        ' lower case.
        str = str + vbTab + "if($row['CNT']>0){" + vbCr
        str = str + vbTab + vbTab + "die('数据可能已经存在，不能添加，请修改后再试试');" + vbCr
        str = str + vbTab + "}" + vbCr


        Return str
    End Function

    ''' <summary>
    ''' Joins one equality per column, each comparing to a PHP-interpolated variable of the same
    ''' name. For columns ID and NAME the result is ID='{$ID}' AND NAME='{$NAME}'.
    ''' </summary>
    Public Function getSeekby() As String
        Dim str As String


        For Each dc As DataColumn In dt.Columns
            str = str + dc.ColumnName + "='{$" + dc.ColumnName + "}' AND "
        Next

        ' Drops the trailing " AND ", which is five characters. With no columns str is empty, the
        ' length becomes -5, and Left throws an ArgumentException.
        str = Left(str, Len(str) - 5)


        Return str
    End Function

    ''' <summary>
    ''' Gives a comma-separated list of at most the first two column names: ID, NAME, AGE yields
    ''' "ID,NAME", and a single column yields just that name.
    ''' </summary>
    Public Function getOrderby() As String
        Dim str As String


        For i = 0 To dt.Columns.Count - 1
            str = str + dt.Columns(i).ColumnName + ","
            ' Stops after index 1, so only columns 0 and 1 are added.
            If i = 1 Then
                Exit For
            End If
        Next

        ' Removes the final comma; an empty table makes the length -1, and Left throws.
        str = Left(str, Len(str) - 1)


        Return str
    End Function

    ''' <summary>
    ''' Emits one private PHP property per column, each set to an empty string. The flag argument is
    ''' not read.
    ''' </summary>
    Public Function createDefineVar(ByVal flag As Boolean) As String
        Dim str As String
        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + "private $" + dc.ColumnName + "='';" + vbCr
        Next


        Return str
    End Function


    ''' <summary>
    ''' Emits PHP that copies each posted form field into a local variable of the same name. The
    ''' insert, update and existence-check SQL later interpolate these variables.
    ''' </summary>
    Public Function varInit() As String
        Dim str As String
        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + "$" + dc.ColumnName + "=$_POST['" + dc.ColumnName + "'];" + vbCr
        Next


        Return str
    End Function

    ''' <summary>
    ''' Emits setter calls that pass each posted field to the matching set_ method produced by
    ''' createRequst.
    ''' </summary>
    Public Function createRightArraw() As String
        Dim str As String
        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + vbTab + "$this->set_" + dc.ColumnName + "($_POST['" + dc.ColumnName + "']);" + vbCr
        Next


        Return str
    End Function

    ''' <summary>
    ''' Emits PHP that copies each column out of a fetched row into a local variable. The row key is
    ''' upper-cased, so column "name" is read from $row['NAME'].
    ''' </summary>
    Public Function getValueFromTable() As String
        Dim str As String
        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + "$" + dc.ColumnName + "=$row['" + UCase(dc.ColumnName) + "'];" + vbCr
        Next


        Return str
    End Function


    ''' <summary>
    ''' Emits a PHP property block: first one private field per column, then a set_/get_ method pair
    ''' per column, with a blank line between methods.
    ''' </summary>
    Public Function createRequst() As String
        Dim str As String
        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + "private $" + dc.ColumnName + ";" + vbCr

        Next
        str = str + vbCr + vbCr

        ' Each set_X assigns $this->X and each get_X returns it, giving the names that
        ' createRightArraw calls.
        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + "public function set_" + dc.ColumnName + "($" + dc.ColumnName + "){" + vbCr
            str = str + vbTab + vbTab + "$this->" + dc.ColumnName + "=$" + dc.ColumnName + ";" + vbCr
            str = str + vbTab + "}"
            str = str + vbCr + vbCr

            str = str + vbTab + "public function get_" + dc.ColumnName + "(){" + vbCr
            str = str + vbTab + vbTab + "return $this->" + dc.ColumnName + ";" + vbCr
            str = str + vbTab + "}"
            str = str + vbCr + vbCr
        Next

        Return str
    End Function

    ''' <summary>
    ''' Emits a jQuery ready handler that focuses one fixed input, marks every column as required
    ''' for the validate plugin on #form1, and makes #cancel go back one page.
    ''' </summary>
    Public Function CreateJS() As String
        Dim str As String

        str = str + vbTab + "$(document).ready(function() {" + vbCr
        str = str + vbTab + "$(""input[name='enSysName']"").focus();" + vbCr
        str = str + vbTab + "    $(""#form1"").validate({" + vbCr
        str = str + vbTab + "        rules: {" + vbCr

        Dim i As Integer
        For Each dc As DataColumn In dt.Columns
            ' i counts the columns seen so far, so it equals Columns.Count only on the last
            ' column.
            i = i + 1

            str = str + vbTab + "            """ + dc.ColumnName + """: {" + vbCr
            str = str + vbTab + "                required: true," + vbCr
            str = str + vbTab + "            }" + vbCr

            ' Adds a comma after every rule block except the last; with three columns, commas
            ' follow the first two blocks only.
            If i < dt.Columns.Count Then
                str = str + ","
            End If
        Next


        str = str + vbTab + "        },"
        str = str + vbTab + "        " + vbCr
        str = str + vbTab + "        wrapper: ""div"" //" + vbCr
        str = str + vbTab + "    });" + vbCr
        str = str + vbTab + "    $(""#cancel"").click(function() { history.go(-1); });" + vbCr

        str = str + vbTab + "    $(""#form1"").validate();" + vbCr

        str = str + vbTab + "});" + vbCr
        Return str
    End Function

    Public Function createForm(ByVal modFlag As Boolean) As String
        Dim str As String

        ' When modFlag is true the form gets a multipart/form-data enctype; otherwise it is a
        ' plain post form.
        If modFlag Then
            str = str + vbTab + "<form name=""form1"" id=""form1"" action="""" enctype=""multipart/form-data"" method=""post""><br>" + vbCr
        Else
            str = str + vbTab + "<form name=""form1"" id=""form1"" action="""" method=""post""><br>" + vbCr
        End If

        str = str + vbTab + vbTab + "<table border=0 cellpadding=2 cellspacing=1 align='center' width='900'>" + vbCr

        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + "<tr>" + vbCr

            str = str + vbTab + "    <td align=""right"" width=""120"" > " + dc.ColumnName + " :</td>" + vbCr
            str = str + vbTab + "    <td   align=""left"" > " + vbCr
            ' Each text input is named after its column and prefilled by echoing the PHP variable
            ' of the same name, such as one set by varInit or getValueFromTable.
            str = str + vbTab + "        <input type='text' name='" + dc.ColumnName + "' value='<?php echo $" + dc.ColumnName + "; ?>'>" + vbCr
            str = str + vbTab + "    </td> " + vbCr

            str = str + vbTab + "</tr>" + vbCr
        Next

        str = str + vbTab + "</table>" + vbCr
        str = str + vbTab + "<br>" + vbCr

        str = str + vbTab + "<input id='submit' name=""submit"" type=""submit"" value=""提交"">" + vbCr
        str = str + vbTab + "<input id=""cancel"" type=""reset"" value=""取消"">" + vbCr

        str = str + vbTab + "</form>" + vbCr

        Return str
    End Function

    ''' <summary>
    ''' Emits PHP that selects rows matching every column through getSeekby, then echoes each row's
    ''' columns as TABLE.column=value lines.
    ''' </summary>
    Public Function createSelect() As String
        Dim str As String

        str = str + vbTab + "$seekSql=""SELECT * FROM " + LCase(dt.TableName) + " WHERE " + getSeekby() + """;" + vbCr
        str = str + "" + vbCr
        str = str + vbTab + "try{" + vbCr
        str = str + vbTab + "    $cursor=$oraConn->prepare($seekSql);" + vbCr
        str = str + vbTab + "    $cursor->execute();" + vbCr
        str = str + vbTab + "}catch(Exception $e){" + vbCr
        str = str + vbTab + "    die('某两个读取的时候' . $e->getCode() . ' - ' . $e->getMessage());" + vbCr
        str = str + vbTab + "}" + vbCr

        ' Rows are fetched as associative arrays, which is why values are read by column-name keys
        ' below.
        str = str + vbTab + "while ($row = $cursor->fetchRow(DB_FETCHMODE_ASSOC)){" + vbCr

        For Each dc As DataColumn In dt.Columns
            ' UCase(LCase(...)) ends up as the upper-case table name; row keys are upper-cased
            ' column names.
            str = str + vbTab + vbTab + "echo """ + UCase(LCase(dt.TableName)) + "." + dc.ColumnName + "="".$row['" + UCase(dc.ColumnName) + "'].""<br>"";" + vbCr
        Next

        str = str + vbTab + "}" + vbCr

        Return str
    End Function

    ''' <summary>
    ''' Emits a PHP assignment of an INSERT statement to $seekSql. The table name is upper-cased,
    ''' and the column list and value list follow dt column order.
    ''' </summary>
    Public Function createInsert() As String
        Dim str As String

        str = vbCr + vbTab + "$seekSql = ""insert into " + UCase(dt.TableName) + "(" + vbCr

        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + vbTab + dc.ColumnName + ","
        Next
        ' Strips the comma after the last column name. For columns A and B this leaves
        ' "...A,\t\tB" before ") values(".
        str = Left(str, Len(str) - 1)


        str = str + ") values(" + vbCr


        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + vbTab + "'{$" + dc.ColumnName + "}',"
        Next
        ' Strips the comma after the last quoted value, so the list ends '{$B}' before the closing
        ' quote and semicolon.
        str = Left(str, Len(str) - 1)


        str = str + ")"";" + vbCr

        Return str
    End Function

    ''' <summary>
    ''' Emits a PHP UPDATE that sets every column from its interpolated variable, including the key
    ''' column if it is in dt.
    ''' </summary>
    Public Function createUpdate() As String
        Dim str As String

        str = vbCr + vbTab + "$seekSql = ""update " + UCase(dt.TableName) + " set " + vbCr

        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + vbTab + dc.ColumnName + "= '{$" + dc.ColumnName + "}',"
        Next
        str = Left(str, Len(str) - 1)


        ' The row is chosen by ID='{$md5Id}', so the surrounding PHP must already define $md5Id.
        str = str + vbCr + " where ID='{$md5Id}'" + """;" + vbCr

        Return str
    End Function

    ''' <summary>
    ''' Emits PHP that resets one language entry, includes the language SQL file chosen by $tp and
    ''' $LG, then sets a default parameter-error message.
    ''' </summary>
    Public Function createLanguage() As String
        Dim str As String

        str = vbCr + vbTab + "$language['notice']='';" + vbCr
        str = str + vbTab + "include_once($tp.'/language/'.$LG.'/sql.php');" + vbCr
        str = str + vbTab + vbCr
        str = str + vbTab + "$language['SL_LS_PARAM_ERROR_MSG']='缺省参数出错';" + vbCr 'lang_util.php

        Return str
    End Function

    ''' <summary>
    ''' Puts together the PHP handler that runs when addFormAdd is posted: read fields, check for an
    ''' existing row, insert, then alert and redirect to the table's page.
    ''' </summary>
    Public Function createAddCode() As String
        Dim str As String

        '  body code['ADD']
        str = vbCr + vbTab + "if(!empty($_POST['addFormAdd'])){" + vbCr

        ' Posted fields must be assigned first, because the check and insert SQL interpolate these
        ' variables.
        str = str + varInit()

        ' The check assigns $seekSql and may stop the page; createInsert then overwrites $seekSql,
        ' so the order matters.
        str = str + createCheckExist()


        str = str + vbTab + "try{" + vbCr
        ' The insert text begins with a line break, so the leading tab only indents an empty line.
        str = str + vbTab + "    " + createInsert() + vbCr
        str = str + vbTab + "    $cursor=$oraConn->prepare($seekSql);" + vbCr
        str = str + vbTab + "    $cursor->execute();" + vbCr
        str = str + vbTab + "}catch(Exception $e){" + vbCr
        str = str + vbTab + "    die('添加' . $e->getCode() . ' - ' . $e->getMessage());" + vbCr
        str = str + vbTab + "}" + vbCr


        str = str + vbTab + "echo '<script>alert(""增加成功!""); self.location.href=""" + LCase(dt.TableName) + ".php"";window.history.go(-1);</script>';" + vbCr

        str = str + "}" + vbCr

        Return str
    End Function

    ''' <summary>
    ''' Puts together the PHP handler that runs when uParam is posted: read fields, run the same
    ''' existence check as add, run the update, then alert and redirect.
    ''' </summary>
    Public Function createEditCode() As String
        Dim str As String

        '  body code['EDIT']

        str = vbCr + vbTab + "if(!empty($_POST['uParam'])){" + vbCr

        str = str + varInit()


        ' Because the check matches on every column, an update whose posted values equal an
        ' existing row stops here.
        str = str + createCheckExist()

        str = str + vbTab + "    " + createUpdate() + vbCr
        str = str + vbTab + "    $cursor=$oraConn->prepare($seekSql);" + vbCr
        str = str + vbTab + "    $cursor->execute();" + vbCr

        str = str + vbTab + "echo '<script>alert(""更新成功!""); self.location.href=""" + LCase(dt.TableName) + ".php"";window.history.go(-1);</script>';" + vbCr
        str = str + "} " + vbCr

        Return str
    End Function

    ''' <summary>
    ''' Emits the shared PHP for the add/edit page. A non-empty id in the query string selects
    ''' update mode and flags; otherwise add mode. It then emits the single-record view and the
    ''' include lines.
    ''' </summary>
    Public Function createAddEditCode() As String
        Dim str As String

        str = str + vbCr + "global $LOGIN_CODE,$DB;" + vbCr
        str = str + createDefineVar(True) + vbCr

        ' Four PHP variables are set together in each branch; $modFlag's value corresponds to
        ' createForm's enctype choice.
        str = str + vbTab + "if(isset($_GET['id']) && $_GET['id']!=''){" + vbCr
        str = str + vbTab + vbTab + "$choose_flag='U';" + vbCr
        str = str + vbTab + vbTab + "$underUpdate=true;" + vbCr
        str = str + vbTab + vbTab + "$operName='updateOneData';" + vbCr
        str = str + vbTab + vbTab + "$modFlag=true;" + vbCr
        str = str + vbTab + "}else{" + vbCr
        str = str + vbTab + vbTab + "$choose_flag='A';" + vbCr
        str = str + vbTab + vbTab + "$underUpdate=false;" + vbCr
        str = str + vbTab + vbTab + "$operName='addOneData';" + vbCr
        str = str + vbTab + vbTab + "$modFlag=false;" + vbCr
        str = str + vbTab + "} " + vbCr

        ' The record view links to the table's own .php file, and the second argument is placed
        ' before "?id=" in the edit link.
        str = str + createDataListGL(LCase(dt.TableName) + ".php", vbTab + "id='tselect_value_$value[0]' name='tselect_value_$value[0]'") + vbCr
        ' Only in update mode does it derive a page name from $tmp and build an onChange attribute
        ' for a select option.
        str = str + vbTab + "if($underUpdate){" + vbCr
        str = str + vbTab + "    $choose_tmp=str_replace($tp,"""",$tmp['sys_applib_file'][1]);" + vbCr
        str = str + vbTab + "    $choose_tmp=str_replace("".php"","""",$choose_tmp);" + vbCr
        str = str + vbTab + "    $jsAttr=""onChange=\""if(this.options[this.selectedIndex].value==$value[0]){ document.getElementById('link_value_$value[0]').value=self.location.href}\"""";" + vbCr
        str = str + vbTab + "}" + vbCr

        str = str + vbTab + "include_once($tp.'/pub/init_path.php');" + vbCr
        str = str + vbTab + "include_once($tp.'/language/'.$LG.'/lang_util.php');" + vbCr
        str = str + vbTab + "include_once($tp.'/language/'.$LG.'/radioButtonChoosePhp.php');" + vbCr


        Return str
    End Function

    ''' <summary>
    ''' Emits a PHP delete handler. When uParam and a non-empty ID are posted, it calls
    ''' common-&gt;deleteOneData with the upper-cased table name and alerts success or failure from
    ''' its result.
    ''' </summary>
    Public Function createDel() As String
        Dim str As String
        str = vbTab + "if(!empty($_POST['uParam'])){" + vbCr
        str = str + vbTab + "if($_POST['ID']!=''){" + vbCr
        str = str + vbTab + "try{" + vbCr
        str = str + vbTab + vbTab + "$callCommon=new common();" + vbCr
        str = str + vbTab + vbTab + "$res=$callCommon->deleteOneData('" + UCase(LCase(dt.TableName)) + "',$_POST['ID']);" + vbCr
        str = str + vbTab + "}catch(Exception $e){" + vbCr
        str = str + vbTab + "    die('del' . $e->getCode() . ' - ' . $e->getMessage());" + vbCr
        str = str + vbTab + "}" + vbCr
        str = str + vbTab + "if($res){" + vbCr
        str = str + vbTab + "    echo '<script>alert(""删除成功!"");window.history.go(-1);</script>';" + vbCr
        str = str + vbTab + "}else{" + vbCr
        str = str + vbTab + "    echo '<script>alert(""删除失败!"");window.history.go(-1);</script>';" + vbCr
        str = str + vbTab + "}" + vbCr
        str = str + vbTab + "}" + vbCr
        ' exit is inside the uParam branch, so the rest of the page is skipped only after a delete
        ' attempt.
        str = str + vbTab + "exit;" + vbCr
        str = str + vbTab + "}" + vbCr
        Return str
    End Function

    ''' <summary>
    ''' Emits one case of a PHP switch. It deletes the row for $id, redirects to the table's page
    ''' when rows were affected, and otherwise shows a language-file message.
    ''' </summary>
    Public Function createDelOne() As String
        Dim str As String
        str = str + vbTab + "case 'deleteOneData':" + vbCr
        str = str + vbTab + vbTab + "$operLogin=new common();" + vbCr
        ' This passes the lower-case table name, whereas createDel passes the upper-case one.
        str = str + vbTab + vbTab + "$affected_rows=$operLogin->deleteOneData('" + LCase(dt.TableName) + "',$id);" + vbCr
        str = str + vbTab + vbTab + "if($affected_rows>0){" + vbCr
        str = str + vbTab + vbTab + vbTab + "header(""location:" + LCase(dt.TableName) + ".php""); " + vbCr
        str = str + vbTab + vbTab + "}else{" + vbCr
        str = str + vbTab + vbTab + vbTab + "echo '<script>alert(""'.$language['SY_DELDATA_DATAF'].'"");window.history.go(-1);</script>';" + vbCr
        str = str + vbTab + vbTab + "}" + vbCr
        str = str + vbTab + "break;" + vbCr
        Return str
    End Function

    ''' <summary>
    ''' Emits PHP that loads one row via DBHelper-&gt;getOne($seekSql). When a row exists it fills
    ''' column variables, outputs a detail cell with select/edit/delete links, and then a list-row
    ''' template between markers.
    ''' </summary>
    Public Function createDataListGL(ByVal phpfile As String, ByVal phpModifyFile As String) As String
        Dim str As String
        str = vbCr + vbTab + "$db=new DBHelper();" + vbCr
        str = str + vbTab + "$row=$db->getOne($seekSql);" + vbCr
        ' $seekSql must already hold a query when this runs.
        str = str + vbTab + "if(!empty($row)){" + vbCr
        str = str + vbTab + "   $ID=$row['ID'];" + vbCr

        ' $ID is read separately from the row's ID key so the links have a record id even when dt
        ' has no ID column.
        str = str + getValueFromTable()

        str = str + vbTab + vbTab + "<tr>" + vbCr
        str = str + vbTab + vbTab + vbTab + "<td colspan='2'>" + vbCr
        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + vbTab + vbTab + "" + dc.ColumnName + "=$" + dc.ColumnName + "<br>" + vbCr
        Next

        str = str + vbTab + vbTab + vbTab + "<a href=" + phpfile + " id='tselect_value_$value[0]' name='tselect_value_$value[0]'><img src='btn_xz.gif' border='0'></a>" + vbCr
        str = str + vbTab + vbTab + vbTab + "<a href=" + phpModifyFile + "?id=$ID><img src='btn_xg.gif' border='0'></a>" + vbCr
        str = str + vbTab + vbTab + vbTab + "<a href=$delLink?id=$ID><img src='img/btn_sc.gif' border='0'></a>" + vbCr
        str = str + vbTab + vbTab + vbTab + "" + vbCr
        str = str + vbTab + vbTab + vbTab + "</td>" + vbCr
        str = str + vbTab + vbTab + "</tr>" + vbCr
        ' The marker pair fences the row template; colorCode and the else branch below both depend
        ' on these exact strings.
        str = str + "<!--data_list_start-->" + vbCr
        str = str + vbTab + "<tr>" + vbCr
        str = str + vbTab + vbTab + "<td width=""1%""><input type='radio' name='check_box' value='{\$ID}'></td>" + vbCr

        For Each dc As DataColumn In dt.Columns
            ' Placeholders use escaped {\$COLUMN} with upper-cased names, so a later substitution
            ' sees a literal $ rather than PHP interpolating it here.
            str = str + vbTab + vbTab + "<td width=""24%"">{\$" + UCase(dc.ColumnName) + "}</td>" + vbCr
        Next

        str = str + vbTab + "</tr>" + vbCr
        str = str + "<!--data_list_end-->" + vbCr

        ' With no row, only the marker comments are removed from $page_content, leaving whatever
        ' lay between them.
        str = str + vbTab + "}else{" + vbCr
        str = str + vbTab + "    $page_content=str_replace(""<!--data_list_start-->"","""",$page_content);" + vbCr
        str = str + vbTab + "    $page_content=str_replace(""<!--data_list_end-->"","""",$page_content);" + vbCr
        str = str + vbTab + "}" + vbCr


        Return str
    End Function

    ''' <summary>
    ''' Emits an HTML list template: an add link to addedit.php, then one marked row with a radio,
    ''' one cell per column, and edit/delete buttons keyed by the row's ID.
    ''' </summary>
    Public Function createDataList() As String
        Dim str As String

        str = vbCr + vbTab + "<tr>" + vbCr
        str = str + vbTab + vbTab + "<td colspan='2'>" + vbCr
        str = str + vbTab + vbTab + "<a href=addedit.php><img src='btn_tj.gif' border='0'></a>" + vbCr
        str = str + vbTab + vbTab + "</td>" + vbCr
        str = str + vbTab + "</tr>" + vbCr

        str = str + vbTab + "<!--data_list_start-->" + vbCr

        str = str + vbTab + "<tr>" + vbCr
        ' This radio value is written \${ID}, while the other builders write {\$ID}.
        str = str + vbTab + vbTab + "<td width=""1%""><input type='radio' name='check_box' value='\${ID}'></td>" + vbCr

        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + vbTab + "<td width=""24%"">{\$" + UCase(dc.ColumnName) + "}</td>" + vbCr
        Next

        str = str + vbTab + "    <td width=""51%"">" + vbCr
        str = str + vbTab + "        <input type='button' value='修改' border='0' onclick=""edit('\${ID}')"">" + vbCr
        str = str + vbTab + "        <input type='button' value='删除' border='0' onclick=""del('\${ID}')"">" + vbCr
        str = str + vbTab + "    </td>" + vbCr
        str = str + vbTab + "</tr>" + vbCr

        str = str + vbTab + "<!--data_list_end-->" + vbCr


        Return str
    End Function

    ''' <summary>
    ''' Emits the same layout as createDataList but without markers, and each cell shows
    ''' column=$column text instead of a placeholder.
    ''' </summary>
    Public Function createDataListNoPages() As String
        Dim str As String

        str = vbCrLf + vbTab + vbTab + "<tr>" + vbCr
        str = str + vbTab + vbTab + "    <td colspan='2'>" + vbCr

        str = str + vbTab + vbTab + "<a href=addedit.php><img src='btn_tj.gif' border='0'></a>" + vbCr
        str = str + vbTab + vbTab + "    </td>" + vbCr
        str = str + vbTab + vbTab + "</tr>" + vbCr

        str = str + vbTab + vbTab + "<tr>" + vbCr

        str = str + vbTab + vbTab + "<td width='1%'><input type='radio' name='check_box' value='{\$ID}'></td>" + vbCr
        ' Each column gets its own cell with the name and the PHP variable of the same name.
        For Each dc As DataColumn In dt.Columns
            str = str + vbTab + vbTab + "    <td width=""24%"">" + vbCr
            str = str + vbTab + vbTab + "        " + dc.ColumnName + "=$" + dc.ColumnName + "" + vbCr
            str = str + vbTab + vbTab + "    </td>" + vbCr
        Next


        str = str + vbTab + vbTab + "    <td width=""51%"">" + vbCr

        str = str + vbTab + vbTab + "<input type='button' value='edit' border='0' onclick=""edit('\${ID}')"">" + vbCr
        str = str + vbTab + vbTab + "<input type='button' value='del' border='0' onclick=""del('\${ID}')"">" + vbCr
        str = str + vbTab + vbTab + "    </td>" + vbCr
        str = str + vbTab + vbTab + "</tr>" + vbCr

        Return str
    End Function
    ''' <summary>
    ''' Shades the generated text outside the list template in a RichTextBox; Find returns the match
    ''' index or -1 when the marker is absent.
    ''' </summary>
    Public Sub colorCode(ByVal code As RichTextBox)
        Dim i As Integer

        ' Selects from position 0 up to the start marker and grays it, so the marker itself stays
        ' unshaded; if the marker is missing, this step is skipped.
        i = code.Find("<!--data_list_start-->")
        If i <> -1 Then
            code.SelectionStart = 0
            code.SelectionLength = i
            code.SelectionBackColor = Color.Gray
        End If


        ' Searches the whole text again, so this works even when no start marker was found.
        i = code.Find("<!--data_list_end-->")
        If i <> -1 Then

            ' Shading starts one character after the end marker's position and runs to the end of
            ' the text. With length 100 and the marker at 80, start is 81 and length is 19, so the
            ' marker's first character stays unshaded.
            code.SelectionStart = i + 1
            code.SelectionLength = code.TextLength - i - 1
            code.SelectionBackColor = Color.Gray
        End If
    End Sub
End Class
