''' <summary>
''' Module members are shared, so each field here holds one value for the whole application. A value
''' set while generating one page stays in place for the next page unless it is assigned again.
''' </summary>
Public Module cut
    ''' <summary>
    ''' This field and the link style fields below have no initializer, so they start as Nothing.
    ''' VB's = and &amp; operators treat Nothing like "". Calling a String method on them, such as
    ''' Length or Trim, before they are assigned throws NullReferenceException.
    ''' </summary>
    Public css_body_create As String
    ''' <summary>
    ''' Fields that start as "" and fields that start as Nothing compare equal with =. They behave
    ''' differently only under an Is Nothing test or a direct String method call.
    ''' </summary>
    Public out_format As String = "" '输出格式

    ''' <summary>
    ''' Like out_format, this starts as "", so calling Length or Trim on it before any assignment
    ''' gives 0 or "" rather than throwing.
    ''' </summary>
    Public out_file_encode As String = "" '输出编码

    ''' <summary>
    ''' These five background and text colour fields start as "", so concatenating them into output
    ''' before they are assigned adds no characters.
    ''' </summary>
    Public background_image As String = ""
    Public background_repeat As String = ""
    Public background_position As String = ""
    Public txt_fontcolor As String = ""
    Public txt_bgcolor As String = ""

    ''' <summary>
    ''' These four css fields also start as "", so they can be read with String methods at any time,
    ''' unlike css_body_create above.
    ''' </summary>
    Public css_file As String = ""
    Public css_files As String = ""
    Public css_body As String = ""
    Public css_name_model As String = ""

    ''' <summary>
    ''' This flag starts False, and the link style strings below it start as Nothing until they are
    ''' assigned.
    ''' </summary>
    Public css_link_create As Boolean = False
    ''' <summary>
    ''' Starts as Nothing, so css_link_normal.Length throws until a value is assigned, while
    ''' css_link_normal = "" already evaluates True.
    ''' </summary>
    Public css_link_normal As String
    ''' <summary>
    ''' Read before assignment, this gives the same Nothing result as css_link_normal.
    ''' </summary>
    Public css_link_visited As String

    ''' <summary>
    ''' These four fields start as Nothing too, so an Is Nothing test on each is True until
    ''' assigned; that test is the only way to tell them from a field set to "".
    ''' </summary>
    Public css_link_hover As String
    Public css_link_active As String
    Public css_text_decoration As String
    Public css_links As String
#Region "创建结点"

    '创建控件时计算数据表的数据源名
    Public Function get_data_source_name(ByVal dt As DataTable, ByVal a As DataRow) As String
        ' Neither dt nor a is read and the result is always Nothing. A caller that joins it with &
        ' gets no text, and one that calls a String method on it throws NullReferenceException.
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns Nothing for any table and row, so the result matches get_data_source_name for the
    ''' same arguments.
    ''' </summary>
    Public Function get_up_form_id(ByVal dt As DataTable, ByVal a As DataRow) As String
        Return Nothing
    End Function
    '创建控件时计算数据表的数据源名
    Public Function get_up_data_source_name(ByVal dt As DataTable, ByVal a As DataRow) As String
        ' Returns Nothing whatever dt and a hold, including when both are Nothing.
        Return Nothing
    End Function
    '创建控件时计算数据表的数据行数
    Public Function get_up_data_top_num(ByVal dt As DataTable, ByVal a As DataRow) As String
        ' Returns Nothing as a String rather than a number, so Integer.Parse on the result throws,
        ' while CInt of it gives 0.
        Return Nothing
    End Function
    '创建控件时计算数据表的宽度，高度
    Public Function get_up_width_and_height(ByVal dt As DataTable, ByVal a As DataRow) As String
        ' Returns Nothing, so splitting the result into a width and a height by calling Split on
        ' it throws NullReferenceException.
        Return Nothing
    End Function
    '创建控件时计算数据表
    Public Function get_up_data_table(ByVal dt As DataTable, ByVal a As DataRow) As String
        ' Returns Nothing for every call, since neither argument is read.
        Return Nothing
    End Function
    '获取当前控件中的数据结点数                这个方法必须每处理完一个属性结点的属性时调用一次；('类型'、'所属模块'、'属性'、)
    Public Function check_buttom_is_have_data_top_num(ByVal dt As DataTable, ByVal a As DataRow) As Boolean
        ' Returns True for every dt and a, including Nothing, because neither argument is read.
        Return True
    End Function
    '检查当前控件是否要使用swf切换
    Public Function check_buttom_is_have_swf_switch(ByVal dt As DataTable, ByVal a As DataRow) As Boolean
        ' Always True, so a caller branching on it takes the True path for every row.
        Return True
    End Function
    Public Function check_up_have_more_cut(ByVal dt As DataTable, ByVal a As DataRow) As Boolean
        ' Returns True no matter which row is passed in.
        Return True
    End Function
    Public Function check_up_is_scroll(ByVal dt As DataTable, ByVal a As DataRow) As Boolean
        ' Returns True, so every row passed in counts as scrolling to a caller that checks it.
        Return True
    End Function
    Public Function get_up_scroll_style(ByVal dt As DataTable, ByVal a As DataRow) As String
        ' Returns Nothing; compared with = to "", the result is True.
        Return Nothing
    End Function
    '创建数据结点列表的代码框代码
    Public Function create_is_data_list_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Neither div_name nor _space_level is read, and the result is Nothing, so no code is
        ' added for the data list.
        Return Nothing
    End Function
    Public Function create_include_file_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every table, indent level and row.
        Return Nothing
    End Function
    Public Function create_video_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing whatever the row holds, so concatenating the result adds nothing.
        Return Nothing
    End Function


    Public Function check_down_have_is_pages_content(ByVal dt As DataTable, ByVal a As DataRow) As Boolean
        ' Returns True for every row, so a caller that checks it always takes the True path.
        Return True
    End Function
    ''将当前结点写入到数据表的代码框代码
    Public Function create_data_table_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing; none of the three arguments is read.
        Return Nothing
    End Function

    '创建'滚动代码
    Public Function create_is_scroll_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing, so joining the result into page output adds no scroll code.
        Return Nothing
    End Function
    '创建下拉列表控件代码框代码
    Public Function create_is_combox_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every combination of table, div name, level and row.
        Return Nothing
    End Function

    '创建页数、页码控件代码的代码框代码
    Public Function create_is_pages_num_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing whatever page count the row holds.
        Return Nothing
    End Function
    '创建页面内的按钮的代码
    Public Function create_is_button_img_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing; div_name and _space_level are not read.
        Return Nothing
    End Function
    '创建页面内的按钮的代码
    Public Function create_is_button_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing, the same result as create_is_button_img_code for the same arguments.
        Return Nothing
    End Function
    '创建单名文本的代码框代码,即将标记为文本的结点的代码写入文本
    Public Function create_is_textbox_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing, so a caller appending it with & adds no text.
        Return Nothing
    End Function
    Public Function create_is_hidden_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function

    Public Function create_is_password_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function
    Public Function create_is_textarea_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function

    Public Function deal_data_format(ByVal table_name As String, ByVal name As String, ByVal a As DataRow, ByVal old_field As String) As Object
        ' Returns Nothing typed as Object, and none of the four arguments, old_field included, is
        ' read.
        Return Nothing
    End Function

    '创建广告 html 代码
    Public Function create_is_data_banner(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing; a caller that joins it with & gets no text.
        Return Nothing
    End Function
    Public Function create_is_data_banner_admin(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing, the same as create_is_data_banner for the same arguments.
        Return Nothing
    End Function
    Public Function create_word_data_link_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for any table, level and row.
        Return Nothing
    End Function
    Public Function create_text_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing, so the result adds no characters when concatenated.
        Return Nothing
    End Function
    Public Function create_is_label_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function

    Public Function create_is_checkbox_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function
    Public Function create_is_radio_code(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function

    '创建js代码
    Public Function create_js_action(ByVal dt As DataTable, ByVal div_name As String, ByVal a As DataRow) As Object
        ' Returns Nothing as Object, so a caller calling ToString on the result throws
        ' NullReferenceException.
        Return Nothing
    End Function
    Public Function create_js_action_detail(ByVal dt As DataTable, ByVal div_name As String, ByVal a As DataRow, ByVal num_i As String, ByVal action As String) As Object
        ' Neither num_i nor action is read, and the result is Nothing as Object.
        Return Nothing
    End Function

    '背景提示
    Public Function create_data_bg_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow) As String
        ' The argument order here is level, then div_name; the result is Nothing regardless.
        Return Nothing
    End Function
    '创建 html代码
    Public Function create_data_img_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow) As String
        ' Returns Nothing for every call.
        Return Nothing
    End Function
    '创建 html代码
    Public Function create_data_img_link_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow) As String
        ' Returns Nothing for every call.
        Return Nothing
    End Function
    '创建广告 html 代码
    Public Function create_img(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing whatever the row holds.
        Return Nothing
    End Function
    '创建选项卡代码框代码
    Public Function create_is_html_tab(ByVal dt As DataTable, ByVal div_name As String, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function

    '创建广告 html 代码
    Public Function create_flash(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing, so joining it with & gives no text.
        Return Nothing
    End Function

    '创建 flash_switch 静态代码        图片切换、文字切换、swf切换,如果有其中的一个则是图片切换
    Public Function create_flash_switch_static_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal is_swf_files As String, ByVal w As String, ByVal h As String, ByVal a As DataRow) As String
        ' is_swf_files, w and h are not read, and the result is Nothing.
        Return Nothing
    End Function
    '创建 flash_switch_focus 代码
    Public Function create_flash_switch_code_focus(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function

    '创建 flash_switch 代码
    Public Function create_flash_switch_code3(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function

    '创建 flash_switch 代码
    Public Function create_flash_switch_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function


    Public Function create_flash_switch_js_Bcastr3(ByVal _space_level As String, ByVal font_color As String, ByVal bgcolor As String, ByVal title_show As String) As String
        ' None of the four strings is read, so font_color and bgcolor have no effect on the
        ' result, which is Nothing.
        Return Nothing
    End Function

    '工具
    Public Function create_is_menu_content_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function
    Public Function create_is_menu_content_code_top(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function
    Public Function create_is_menu_content_code_bottom(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function
    '特效代码
    Public Function create_Special_effects_组合框(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function
#End Region
#Region "创建JS"


    ''' <summary>
    ''' The body is empty, so a call has no effect and changes no module field.
    ''' </summary>
    Public Sub create_js_pre_load_js()

    End Sub

    '创建预加载图片JS
    Public Function create_js_pre_load_pic(ByVal dt As DataTable, ByVal div_name As String) As String
        ' Returns Nothing for any table and div name.
        Return Nothing
    End Function

    '拖动
    Public Function create_js_move(ByVal dt As DataTable, ByVal div_name As String) As Object
        ' Returns Nothing as Object.
        Return Nothing
    End Function
    '初始化属性
    '不同的是:选项卡的tab_content是 该属性里加载文件路径.
    Public Function create_control_init_value(ByVal dt As DataTable, ByVal div_name As String) As Object
        ' Returns Nothing as Object, whatever the table holds.
        Return Nothing
    End Function

    ''' <summary>
    ''' The body is empty, so a call writes nothing and leaves every module field as it was.
    ''' </summary>
    Public Sub create_js(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow)


    End Sub
#End Region
#Region "一般工具"
    ''' <summary>
    ''' The body is empty, so bmp is left unchanged and old_x and old_y are not used.
    ''' </summary>
    Public Sub autoDraw(ByVal Ctl_cut1 As ctl_cut, ByVal bmp As Bitmap, ByVal old_x As Int32, ByVal old_y As Int32)

    End Sub
    ''' <summary>
    ''' The body is empty; is_Nested and both bitmaps have no effect.
    ''' </summary>
    Public Sub autoDraw1(ByVal Ctl_cut1 As ctl_cut, ByVal old_bmp As Bitmap, ByVal bmp As Bitmap, ByVal old_x As Int32, ByVal old_y As Int32, ByVal is_Nested As Boolean)

    End Sub
    ''' <summary>
    ''' The body is empty, so old_bmp and bmp are left unchanged.
    ''' </summary>
    Public Sub autoDraw2(ByVal Ctl_cut1 As ctl_cut, ByVal old_bmp As Bitmap, ByVal bmp As Bitmap, ByVal old_x As Int32, ByVal old_y As Int32)

    End Sub

    ''' <summary>
    ''' The body is empty; p1 and p2 are not read.
    ''' </summary>
    Public Sub add_div(ByVal p1 As Point, ByVal p2 As Point, ByVal Ctl_cut1 As ctl_cut, ByVal old_bmp As Bitmap, ByVal bmp As Bitmap, ByVal old_x As Int32, ByVal old_y As Int32, ByVal is_Nested As Boolean)
    End Sub
    ''' <summary>
    ''' The body is empty, so bmp is left unchanged.
    ''' </summary>
    Public Sub autoDrawSubDiv(ByVal Ctl_cut1 As ctl_cut, ByVal bmp As Bitmap, ByVal old_x As Int32, ByVal old_y As Int32)

    End Sub


    ''' <summary>
    ''' Returns Nothing rather than a bitmap, so reading Width on the result or calling GetPixel on
    ''' it throws NullReferenceException.
    ''' </summary>
    Public Function SetBitMapToBlackAndWhite(ByVal bmp As Bitmap) As Bitmap
        Return Nothing
    End Function

    ''' <summary>
    ''' The body is empty, so bmp keeps every pixel as it was.
    ''' </summary>
    Public Sub 清除杂点(ByVal bmp As Bitmap)

    End Sub
    ''' <summary>
    ''' The body is empty, so bmp keeps every pixel as it was.
    ''' </summary>
    Public Sub 文字识别二值化(ByVal bmp As Bitmap)

    End Sub


    ''' <summary>
    ''' The body is empty, so bmp is left unchanged.
    ''' </summary>
    Public Sub 处理文字为一块(ByVal bmp As Bitmap)

    End Sub

    ''' <summary>
    ''' Returns True for every x and y, even values outside the bitmap such as x = -1, since neither
    ''' bmp nor the coordinates are read.
    ''' </summary>
    Public Function pixel_is_white(ByVal bmp As Bitmap, ByVal x As Int32, ByVal y As Int32) As Boolean
        Return True
    End Function
#End Region

    Public Function create_form_js_submit(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function
    Public Function create_ajax_auto_refresh(ByVal dt As DataTable, ByVal _space_level As String, ByVal div_name As String, ByVal a As DataRow) As String
        ' Returns Nothing for every row.
        Return Nothing
    End Function


    Public Function get_name(ByVal id As String) As Object
        ' Returns Nothing as Object for any id, including Nothing.
        Return Nothing
    End Function

    Public Function get_ctl_tip(ByVal id As String) As Object
        ' Returns Nothing as Object for any id.
        Return Nothing
    End Function

    ''' <summary>
    ''' The body is empty, so a call removes no file.
    ''' </summary>
    Public Sub clear_tmpfile()

    End Sub 'clear_tmpfile

    Public Function create_divname(ByVal dt As DataTable, ByVal a As DataRow, ByVal _space_level As String, ByVal action_click As String, ByVal tmp_jsChangeBgFile As String) As String
        ' Neither action_click nor tmp_jsChangeBgFile is read, and the result is Nothing.
        Return Nothing
    End Function
    '获取属性结点的样式名  --用法 xml_style
    Public Function get_ul_up_css_name(ByVal a As DataRow) As String
        ' Returns Nothing for every row, so a caller comparing the result with = to "" gets True.
        Return Nothing
    End Function
    '获取属性结点的样式名  --用法 xml_style
    Public Function get_li_up_css_name(ByVal a As DataRow) As String
        ' Returns Nothing for every row, the same result as get_ul_up_css_name.
        Return Nothing
    End Function
End Module
