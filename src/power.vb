' Serves as one process-wide store of state and routines. Every member of a VB Module is Shared,
' so all forms see a single copy of each item declared here: the DataSet and DataTables, the
' dialog instances, the colour strings, the selection flags and the path strings. The routines
' take their data as DataTable, DataRow, TreeView, ctl_cut and Scintilla arguments, and several
' report progress through Label and ProgressBar arguments. Many of them have parameters named dt,
' sql, div_name or fb, which hide the module fields of the same name inside their bodies. The
' module ends with declarations for the kernel32 INI-file and temp-path functions and for the
' wininet connection check.
Imports System.IO
Imports System.Data.DataSet
Imports System.Data.OleDb

Imports System.Web.UI.HtmlControls
Imports System.Web.UI

Imports System.Runtime.InteropServices

Imports System.IO.File
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Imports ICSharpCode.TextEditor
Imports ICSharpCode.TextEditor.Document

''' <summary>
''' Module members are implicitly Shared and cannot be instantiated. Their field initializers run
''' once, before any member of the module is first used, so every New dialog and DataTable below
''' exists from that point until the process ends.
''' </summary>
Public Module power
    Public haha As String
    Public property_ok As Boolean = False
    ''' <summary>
    ''' Unlike most flags here, this one starts at -1, not 0 or False.
    ''' </summary>
    Public repeat_level As Integer = -1

    Public is_create_static As Boolean = False '是否生成了实体文件

    Public is_create_data_banner_admin As Boolean = False
    Public all_path_is_absolute As String = ""
    ''' <summary>
    ''' An ArrayList holds Object, so whatever is read back from it must be cast, and nothing stops
    ''' items of mixed types from being added.
    ''' </summary>
    Public _names_array As New ArrayList

    Public site_path As String = ""
    Public init_ok As Boolean = False

    Public is_select_color As Boolean = False '是否选择了某区域颜色
    Public is_picture_refresh As Boolean = False '是否刷新图片

    '用来确定设计器功能信息目录
    Public design_file_name As String
    Public preview_file_name As String = ""
    Public iniPath As String = ""

    'copyright
    Public copyright As String = ""
    Public copyright1 As String = ""
    Public sub_copyright As String = ""
    Public copyright_type As String = ""

    ''' <summary>
    ''' This field has no initializer, so it starts as Nothing rather than "".
    ''' </summary>
    Public out_css_in As String

    Public update_url As String = ""
    Public pic_edit_soft As String = ""
    ''' <summary>
    ''' NL, show_news and open_new have no initializer and start as Nothing. In VB, NL = "" is True
    ''' while NL is Nothing, but NL.Length or NL.Trim() throws NullReferenceException, so guard
    ''' before calling string members.
    ''' </summary>
    Public NL As String
    Public show_news As String
    Public open_new As String

    Public operation_flag As String = ""

    Public div_static_content As String = ""
    Public div_static_code As String = ""
    Public div_content As String = ""
    Public css As String = ""
    Public code_cs As String = ""
    Public js As String = ""
    Public js_file As String = ""

    Public flag_select As String = ""
    Public flag_select_all As Boolean = False
    ''' <summary>
    ''' The id and the index are both kept as String, so numeric use needs a conversion, and both
    ''' start as Nothing.
    ''' </summary>
    Public flag_select_id As String
    Public flag_select_index As String

    Public select_shift As Boolean = False
    Public _property_select_tab_index As Integer = 0

    ''' <summary>
    ''' Each New DataTable here is a separate empty table that is not in ds.Tables unless it is
    ''' added explicitly. Inside any routine with a parameter named dt, the name dt means that
    ''' parameter and not this field.
    ''' </summary>
    Public ds As New DataSet
    Public dt As New DataTable
    Public dt_tmp_use As New DataTable
    Public dt_help_line As New DataTable
    Public dt_system_set As New DataTable
    Public dt_div_css As New DataTable
    ''' <summary>
    ''' One statement declares three String fields, each starting as "". GetDataTable, ExecuteSql
    ''' and WriteErr have a parameter named sql, and refresh_div, fill_div and the DataTable
    ''' overload of out_pic have one named div_name; those parameters hide these fields inside their
    ''' bodies.
    ''' </summary>
    Public sql As String = "", _err As String = "", div_name As String = ""

    ''' <summary>
    ''' None of the colour fields has an initializer, so all of them are Nothing until they are
    ''' assigned.
    ''' </summary>
    Public _color_cut As String
    Public _color_ul As String
    Public _color_li As String
    Public _color_help_line As String
    Public _color_area_select As String
    Public _color_cut_selected As String
    Public _color_cut_normal As String

    ''' <summary>
    ''' Both names are Integer, because the As clause applies to each name in the list, and both
    ''' start at 0.
    ''' </summary>
    Public old_width, old_height As Integer

    ''' <summary>
    ''' These dialogs are built once when the module initializes and are then reused. Because of
    ''' that, a FileName or SelectedPath set in one use is still there the next time the same
    ''' instance is shown.
    ''' </summary>
    Public ofd_img_select As New OpenFileDialog
    Public picDialog As New dlg_pic_select
    Public rc As New recent_file_menu
    ''' <summary>
    ''' rc1 and rc2 are two independent instances of the same menu type and share no state with each
    ''' other.
    ''' </summary>
    Public rc1 As New history_file_menu
    Public rc2 As New history_file_menu
    Public fb As New FolderBrowserDialog

    ''' <summary>
    ''' These dialog forms are also created once and shared. Closing one with Close() disposes a
    ''' form shown modelessly, so a later Show on the same instance would fail, while ShowDialog
    ''' only hides it.
    ''' </summary>
    Public _dlg_files As New dlg_files
    Public _dlg_data_table As New dlg_table
    Public _dlg_data_tj As New dlg_data_tj
    Public _dlg_create_cut As New dlg_create_cut
    Public _dlg_create_cut_h As New dlg_create_cut_h
    Public _dlg_set_subject As New dlg_set_subject


    ''' <summary>
    ''' PicSize is a Structure, so ps can never be Nothing. Its two String fields start as Nothing,
    ''' and copying ps copies the values rather than sharing them.
    ''' </summary>
    Public ps As PicSize
    Public old_x As Integer
    Public old_y As Integer
    Public pic_file As String

    Public level1 As Boolean = True
    Public level2 As Boolean = True
    Public level3 As Boolean = True
    Public level4 As Boolean = True
    Public level5 As Boolean = True
    Public level6 As Boolean = True
    Public level7 As Boolean = True
    Public level8 As Boolean = True
    Public level9 As Boolean = True

    ''' <summary>
    ''' Inside a Structure, members declared with Dim are Public, so direct and id can be read and
    ''' written from anywhere.
    ''' </summary>
    Public Structure PicSize
        Dim direct As String
        Dim id As String
    End Structure

    ''' <summary>
    ''' Holds an Image, which is IDisposable, and starts as Nothing.
    ''' </summary>
    Public newImage As System.Drawing.Image


    ''' <summary>
    ''' percent is Decimal but old_percent is Integer. Assigning one to the other under implicit
    ''' conversion rounds to even, so 1.5 becomes 2 and 2.5 also becomes 2.
    ''' </summary>
    Public old_percent As Integer
    ''' <summary>
    ''' The scale starts at 1.
    ''' </summary>
    Public percent As Decimal = 1
    Public node_select_status As Boolean = False '节点是否选中

    Public is_create_edit_code As Boolean = False

    ''' <summary>
    ''' Unlike the two out-set dialogs below, this one is Public, so forms outside the module can
    ''' reach it directly.
    ''' </summary>
    Public _dlg_out_all As New dlg_out_all

    Public _is_out_all As Boolean = False
    ''' <summary>
    ''' These two are Private and visible only inside this module. create_all_inner_page and
    ''' out_div1 receive a dlg_out_set as a parameter, and out_div2 receives a dlg_out_set1.
    ''' </summary>
    Private _dlg_out_set As New dlg_out_set
    Private _dlg_out_set1 As New dlg_out_set1

    Public Sub init_ofd_img()

    End Sub

    Public Sub init_con(ByVal filename As String)

    End Sub

    ''' <summary>
    ''' The sql parameter hides the module field sql inside this function.
    ''' </summary>
    Public Function GetDataTable(ByVal con As OleDbConnection, ByVal sql As String) As DataTable

    End Function

    Public Function GetDataTableFromDataTable(ByVal old_dt As DataTable, ByVal condition As String, ByVal orderby As String) As DataTable

    End Function

    ''' <summary>
    ''' This overload has an extra leading top_num argument. The other arguments are in the same
    ''' order as the three-argument version, so calls are matched by argument count and type.
    ''' </summary>
    Public Function GetDataTableFromDataTable(ByVal top_num As Integer, ByVal old_dt As DataTable, ByVal condition As String, ByVal orderby As String) As DataTable

    End Function

    Public Function ExecuteSql(ByVal conn As OleDbConnection, ByVal sql As String) As Boolean

    End Function

    Public Sub SetLanguage(ByVal Scintilla As ScintillaNet.Scintilla, ByVal language As String)

    End Sub

    Public Function filterHtml(ByVal tmpstr As String) As String

    End Function

    ''' <summary>
    ''' Here, too, the sql parameter hides the module-level sql.
    ''' </summary>
    Public Sub WriteErr(ByVal ex As System.Exception, ByVal sql As String)

    End Sub
    ''' <summary>
    ''' VB names are case-insensitive, so the parameter len hides the Len function inside this body,
    ''' and a call written as Len(x) there would refer to the Integer parameter.
    ''' </summary>
    Public Function subStr(ByVal str As String, ByVal len As Integer) As String


    End Function

    Public Function IsDateTime(ByVal strValue As String) As Boolean

    End Function


    Public Sub AutoSizeTable(ByVal datagrid As DataGrid)

    End Sub


    ''' <summary>
    ''' Private, so only code inside this module can call it. It takes a single column index.
    ''' </summary>
    Private Sub AutoSize(ByVal grid As DataGrid, ByVal col As Integer)

    End Sub

    ''' <summary>
    ''' bold is typed Object and font_size is typed String, so callers may pass either a Boolean or
    ''' a string for bold, and the size arrives as text.
    ''' </summary>
    Public Function count_field_len(ByVal w As Integer, ByVal h As Integer, ByVal bold As Object, ByVal font_size As String) As Integer

    End Function

    Public Sub init_dt_start_num()

    End Sub

    Public Sub check_dt_start_num()

    End Sub

    ''' <summary>
    ''' The three is_ parameters are Strings, not Booleans, so callers pass text for them.
    ''' </summary>
    Public Function add(ByVal Ctl_cut1 As ctl_cut, ByVal x As Integer, ByVal y As Integer, _
            ByVal w As Integer, ByVal h As Integer, ByVal is_tab_item As String, _
             ByVal is_html_tab_item_father As String, _
             ByVal is_html_tab_item_caption As String) As String 'add to List

    End Function

    ''' <summary>
    ''' This overload adds two String arrays, fields() and values(), after the same eight leading
    ''' arguments. A call with only eight arguments picks the earlier overload.
    ''' </summary>
    Public Function add(ByVal Ctl_cut1 As ctl_cut, ByVal x As Integer, ByVal y As Integer, _
                ByVal w As Integer, ByVal h As Integer, ByVal is_tab_item As String, _
                 ByVal is_html_tab_item_father As String, _
                 ByVal is_html_tab_item_caption As String, ByVal fields() As String, ByVal values() As String) As String 'add to List


    End Function

    Public Sub add_aspnet_form(ByVal Ctl_cut1 As ctl_cut)

    End Sub

    Public Sub init_old_position()

    End Sub

    Public Sub area_select(ByVal p1 As Point, ByVal p2 As Point, ByVal cut As ctl_cut)

    End Sub

    ''' <summary>
    ''' The parameters dt and div_name hide the module fields of the same names inside this
    ''' function.
    ''' </summary>
    Public Function refresh_div(ByVal pic As System.Drawing.Image, ByVal dt As DataTable, ByVal flag As Boolean, _
    ByVal div_name As String, _
    ByVal lbl As Label, _
    ByVal pb As ProgressBar) As String


    End Function

    Public Function check_up_div_filter(ByVal dt As DataTable, ByVal a As DataRow) As Boolean

    End Function
    Public Function create_css(ByVal pic As System.Drawing.Image, _
        ByVal tmp_dt As DataTable, _
        ByVal lbl As Label, _
             ByVal pb As ProgressBar) As String

    End Function

    ''' <summary>
    ''' With no As clause, the return type is Object, so callers receive a late-bound value.
    ''' </summary>
    Public Function get_count(ByVal old_dt As DataTable, ByVal tj As String)


    End Function
    Public Function top_div_data_top_num_not_is_zero(ByVal dt As DataTable, ByVal upid As String) As Boolean


    End Function

    Public Function check_direct(ByVal dt As DataTable, ByVal a As DataRow) As String

    End Function

    Public Function check_sub_direct(ByVal dt As DataTable, ByVal a As DataRow) As String

    End Function

    Public Function get_up_is_width_100(ByVal dt As DataTable, ByVal a As DataRow) As Boolean


    End Function


    Public Function get_margin_left(ByVal dt As DataTable, ByVal dr As DataRow, ByVal upid As String, ByVal direct As String) As String

    End Function

    Public Function get_margin(ByVal dt As DataTable, ByVal dr As DataRow, ByVal upid As String, ByVal direct As String) As String


    End Function

    Public Function getSubject(ByVal dt As DataTable, ByVal returnField As String, ByVal tj As String) As String

    End Function

    Public Sub refresh_structure()

    End Sub


    ''' <summary>
    ''' The overloads differ by argument count: this one takes upid, level and rootid, and the next
    ''' takes only the table and the id.
    ''' </summary>
    Public Sub update_dt_by_id_deal(ByVal dt As DataTable, ByVal id As String, ByVal upid As String, ByVal level As String, ByVal rootid As String)


    End Sub

    Public Sub update_dt_by_id_deal(ByVal dt As DataTable, ByVal id As String)

    End Sub

    Public Sub update_dt(ByVal dt As DataTable, ByVal id As String, ByVal field As String, ByVal field_value As String)

    End Sub

    Public Sub fillTree(ByVal dt As DataTable, ByVal node As TreeNode, ByVal upid As String, ByVal lbl As Label)


    End Sub

    Public Sub tree_node_select(ByVal tv As TreeView, ByVal node As TreeNode)

    End Sub

    ''' <summary>
    ''' level is an Integer, but old_space_level and sub_direct arrive as Strings.
    ''' </summary>
    Public Function fill_div(ByVal dt As DataTable, ByVal old_space_level As String, ByVal level As Integer, _
             ByVal upid As String, ByVal sub_direct As String, ByVal div_name As String, _
             ByVal lbl As Label, _
             ByVal pb As ProgressBar) As String


    End Function


    Public Sub update_cut_position(ByVal i As Integer)


    End Sub


    Public Sub update_cute_size(ByVal Ctl_cut1 As ctl_cut, ByVal x As Integer, ByVal y As Integer)


    End Sub

    Public Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo

    End Function
    Public Sub deal_png(ByVal filename As String, ByVal new_filename As String)


    End Sub
    Public Sub del_tree_node(ByVal TreeView1 As TreeView, ByVal nodes As TreeNodeCollection, ByVal id As String)


    End Sub
    Public Sub del_tab_item(ByVal father As String)


    End Sub

    Public Sub DeleteTreeDiv(ByVal TreeView1 As TreeView)

    End Sub


    ''' <summary>
    ''' ExecuteCmd, out_pic, out_pics and create_all_inner_page all lack an As clause, so each
    ''' returns Object.
    ''' </summary>
    Public Function ExecuteCmd(ByVal infile As String, ByVal outfile As String)

    End Function

    ''' <summary>
    ''' Overloaded by parameter list: this out_pic takes a single DataRow, and the later one takes a
    ''' whole DataTable and a ctl_cut and returns Boolean.
    ''' </summary>
    Public Function out_pic(ByVal dr As DataRow, ByVal pic As System.Drawing.Image, ByVal file_path As String, ByVal filename As String)


    End Function
    Public Function out_pics(ByVal dt As DataTable, ByVal pic As System.Drawing.Image, ByVal file_path As String, ByVal tmp As String, ByVal lbl As Label, ByVal pb As ProgressBar)

    End Function

    ''' <summary>
    ''' The fb parameter hides the module-level FolderBrowserDialog fb inside this function.
    ''' </summary>
    Public Function out_div(ByVal dt As DataTable, ByVal pic As System.Drawing.Image, ByVal filename As String, _
            ByVal lbl As Label, ByVal fb As FolderBrowserDialog, ByVal pb As ProgressBar) As Boolean


    End Function
    Public Function create_all_inner_page(ByVal dt As DataTable, ByVal pic As System.Drawing.Image, ByVal dlg As dlg_out_set, ByVal tmp As String, ByVal lbl As Label, ByVal pb As ProgressBar)

    End Function

    Public Function out_div1(ByVal dt As DataTable, ByVal pic As System.Drawing.Image, ByVal dlg As dlg_out_set, _
             ByVal file_path As String, ByVal tmp As String, _
             ByVal lbl As Label, ByVal num As Integer, ByVal pb As ProgressBar) As Boolean

    End Function


    ''' <summary>
    ''' This function takes ten arguments; the file name, path and copy-path arguments are all plain
    ''' Strings, so a swapped argument is not caught by the compiler.
    ''' </summary>
    Public Function out_div2(ByVal dt As DataTable, ByVal pic As System.Drawing.Image, ByVal file_name As String, ByVal dlg As dlg_out_set1, _
        ByVal out_file_name As String, ByVal out_file_name1 As String, _
            ByVal file_path As String, _
                ByVal code_path As String, ByVal copy_path As String, _
             ByVal tmp As String, ByVal lbl As Label, ByVal pb As ProgressBar) As Boolean


    End Function

    Public Sub out_swf(ByVal file_path As String)

    End Sub


    Public Sub out_js(ByVal file_path As String)

    End Sub

    Public Sub out_js_content(ByVal jsFileName As String, ByVal file_path As String)

    End Sub

    Public Function isInSelectArea(ByVal Ctl_cut1 As ctl_cut, ByVal p1 As Point) As Boolean


    End Function


    Public Function check_is_in_div(ByVal cut As ctl_cut, ByVal m As Point) As Boolean


    End Function

    Public Function select_cut(ByVal cut As ctl_cut, ByVal m As Point, ByVal is_dlg As Boolean) As String


    End Function

    Public Sub select_down(ByVal id As String)

    End Sub

    Public Function is_more_cut() As Boolean


    End Function


    ''' <summary>
    ''' The two overloads differ by argument count; the three-argument form also takes a ValueMember
    ''' name.
    ''' </summary>
    Public Sub setCombox(ByVal cbx As ComboBox, ByVal value As String)

    End Sub

    Public Sub setCombox(ByVal cbx As ComboBox, ByVal ValueMember As String, ByVal value As String)

    End Sub

    Public Function get_string_char_num(ByVal instr As String, ByVal flag As Char) As Integer

    End Function

    Public Sub SeekColorRow(ByVal str1 As String, ByVal color As Color, ByVal code As RichTextBox)

    End Sub
    Public Sub SeekColorWord(ByVal str1 As String, ByVal color As Color, ByVal code As RichTextBox)

    End Sub
    Public Sub SeekColorIt(ByVal str1 As String, ByVal str2 As String, ByVal color As Color, ByVal code As RichTextBox)

    End Sub
    Public Sub colorCode(ByVal code As RichTextBox)


    End Sub


    ''' <summary>
    ''' The argument order is Section, AppName, default value, file name, which is the same order as
    ''' GetPrivateProfileStringA below.
    ''' </summary>
    Public Function GetINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As String

    End Function

    ''' <summary>
    ''' Long is 64-bit in VB.NET, wider than the Integer returned by the kernel32 declarations.
    ''' </summary>
    Public Function WriteINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As Long


    End Function


    Public Sub GetPowerINI()

    End Sub
    Public Sub GetPowerINI1()

    End Sub
#Region "下载小说内容"

    ''' <summary>
    ''' The overloads differ only by the optional ProgressBar argument.
    ''' </summary>
    Public Sub DownFile(ByVal URL As String, ByVal Filename As String, ByVal Prog As ProgressBar)

    End Sub
    Public Sub DownFile(ByVal URL As String, ByVal Filename As String)

    End Sub
#End Region

    Public Function ToHexColor(ByVal color As System.Drawing.Color) As String

    End Function

    ''' <summary>
    ''' ReadTextFile and writeText have no As clause and return Object. writeText takes its mode as
    ''' the Integer opi.
    ''' </summary>
    Public Function ReadTextFile(ByVal path As String)

    End Function

    Public Sub CreateTextFile(ByVal out_file_name As String)

    End Sub

    Public Function writeText(ByVal path As String, ByVal opi As Integer, ByVal msg As String)


    End Function

    Public Sub check_data_systemset(ByVal conn As OleDbConnection)


    End Sub

    Public Sub check_new_data_field(ByVal tmp_dt As DataTable, ByVal field As String, ByVal field_type As String, ByVal DefaultValue As String)


    End Sub
    Public Function check_data_field(ByVal conn As OleDbConnection, ByVal tmp_dt As DataTable, ByVal table As String, ByVal field As String, ByVal field_type As String) As Boolean


    End Function
    Public Sub update_data_field(ByVal conn As OleDbConnection, ByVal table As String, ByVal field As String, ByVal field_type As String)

    End Sub

    Public Sub check_data_structure(ByVal database As String)


    End Sub

    Public Sub check_new_data_structure()


    End Sub


    Public Sub save_dt1()


    End Sub

    Public Sub save_dt2(ByVal fn As String)


    End Sub

    ''' <summary>
    ''' The argument is typed Object, so callers may pass a value of any type.
    ''' </summary>
    Public Function convert_color(ByVal color As Object) As Color


    End Function

    Public Sub get_system_set(ByVal file_name As System.Windows.Forms.ToolStripTextBox, _
                ByVal file_ext As System.Windows.Forms.ToolStripComboBox, _
                    ByVal Ctl_cut1 As ctl_cut, ByVal SaveFileDialog1 As SaveFileDialog, ByVal SaveFileDialog2 As SaveFileDialog, ByVal FolderBrowserDialog1 As FolderBrowserDialog, ByVal rtb_div As ScintillaNet.Scintilla, ByVal rtb_css As ScintillaNet.Scintilla)


    End Sub

    ''' <summary>
    ''' The two overloads differ by argument count: the later one also takes the owning Form.
    ''' </summary>
    Public Sub new_design(ByVal Ctl_cut1 As ctl_cut, ByVal TreeView1 As TreeView)


    End Sub

    Public Sub save_design(ByVal frm As Form)


    End Sub

    Public Sub autoSave()


    End Sub
    ''' <summary>
    ''' Takes an explicit file name fn as its first argument. open_design has the same remaining
    ''' parameters without fn.
    ''' </summary>
    Public Sub open_design1(ByVal fn As String, ByVal frm As Form, ByVal tv As TreeView, ByVal Ctl_cut1 As ctl_cut, ByVal lbl_tip As Label, _
   ByVal SaveFileDialog1 As SaveFileDialog, ByVal SaveFileDialog2 As SaveFileDialog, ByVal FolderBrowserDialog1 As FolderBrowserDialog, ByVal textbox1 As ScintillaNet.Scintilla, ByVal rtb_css As ScintillaNet.Scintilla, ByVal file_name As System.Windows.Forms.ToolStripTextBox, _
                ByVal file_ext As System.Windows.Forms.ToolStripComboBox)

    End Sub

    Public Sub open_design(ByVal frm As Form, ByVal tv As TreeView, ByVal Ctl_cut1 As ctl_cut, ByVal lbl_tip As Label, _
       ByVal SaveFileDialog1 As SaveFileDialog, ByVal SaveFileDialog2 As SaveFileDialog, ByVal FolderBrowserDialog1 As FolderBrowserDialog, ByVal textbox1 As ScintillaNet.Scintilla, ByVal rtb_css As ScintillaNet.Scintilla, ByVal file_name As System.Windows.Forms.ToolStripTextBox, _
                ByVal file_ext As System.Windows.Forms.ToolStripComboBox)

    End Sub

    Public Sub new_design(ByVal Ctl_cut1 As ctl_cut, ByVal TreeView1 As TreeView, ByVal frm As Form)


    End Sub


    Public Sub add_node(ByVal node As TreeNode, ByVal upid As String, ByVal id As String)


    End Sub


    ''' <summary>
    ''' The overloads differ in parameter types: one takes the ctl_cut, the other takes the caption
    ''' and father strings.
    ''' </summary>
    Public Function PasteDiv(ByVal Ctl_cut1 As ctl_cut) As Boolean

    End Function
    Public Function PasteDiv(ByVal is_html_tab_item_caption As String, ByVal is_html_tab_item_father As String) As Boolean

    End Function


    Public Sub copyDiv()

    End Sub


    Public Sub cutDiv()


    End Sub
    Public Function seek_up_layer_data_table(ByVal upid As String) As String


    End Function

    Public Function CheckNetWork() As String

    End Function

    Public Function CheckInetConnection(ByVal sUrlOfInterest As String) As Boolean


    End Function
    Public Function IsValidEmail(ByVal email As String) As Boolean

    End Function


    Public Function InsertStr2Textbox(ByVal InsertString As String, ByVal curtextbox As TextBox) As Integer


    End Function

    Public Sub ChangeColor(ByVal filename As String)


    End Sub
    Public Sub picEdit(ByVal filename As String)


    End Sub

    Public Function RunPicEdit(ByVal psi As ProcessStartInfo) As Boolean

    End Function

    Public Sub refresh_tree(ByVal dt As DataTable, ByVal lb As Label, ByVal tv As TreeView, ByVal pb As ProgressBar)

    End Sub

    Public Function create_div_css(ByVal pic As System.Drawing.Image, ByVal dt As DataTable, ByVal lb As Label, ByVal pb As ProgressBar, ByVal tv As TreeView) As String


    End Function
    Public Function out_pic(ByVal dt As DataTable, ByVal Ctl_cut1 As ctl_cut, ByVal div_name As String, ByVal is_edit As Boolean) As Boolean

    End Function

    Public Sub run(ByVal file_name As System.Windows.Forms.ToolStripTextBox, ByVal Uc_property1 As uc_property, ByVal TextBox1 As ScintillaNet.Scintilla, ByVal TreeView1 As TreeView, ByVal Ctl_cut1 As ctl_cut)

    End Sub

    Public Sub key_deal(ByVal form As Form, ByVal Ctl_cut1 As ctl_cut, ByVal TreeView1 As TreeView, ByVal e As KeyEventArgs, ByVal file_name As System.Windows.Forms.ToolStripTextBox, ByVal Uc_property1 As uc_property, ByVal TextBox1 As ScintillaNet.Scintilla)

    End Sub

    Public Sub tree_node_selected(ByVal TreeView1 As TreeView, ByVal Ctl_cut1 As ctl_cut)

    End Sub

    Public Function de_str(ByVal oldstr As String) As String

    End Function

    Public Sub createDir(ByVal path As String)

    End Sub

    ''' <summary>
    ''' Overload resolution picks among these save_property_item versions by the compile-time type
    ''' of the third argument. A control held in a variable typed as Control therefore matches none
    ''' of them until it is cast to its specific type. The Boolean and String overloads take a value
    ''' instead of a control.
    ''' </summary>
    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As ICSharpCode.TextEditor.TextEditorControl)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As RichTextBox)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As uc_select_color)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As uc_img_select)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As uc_file_select)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As ListBox)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As TextBox)

    End Sub

    ''' <summary>
    ''' This CheckBox overload is the only one with a fourth argument, isBoolean.
    ''' </summary>
    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As CheckBox, ByVal isBoolean As Boolean)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As RadioButton)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal bool_value As Boolean)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal value As String)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As NumericUpDown)

    End Sub

    Public Sub save_property_item(ByVal op_field As String, ByVal field As String, ByVal o As ComboBox)

    End Sub


    Public Sub un_rar()

    End Sub

    Public Sub Unpacked(ByVal r As RARNET.Decompressor.RAREntry)

    End Sub


    ''' <summary>
    ''' Disposition is ByRef, so a value assigned to it inside this routine is written back to the
    ''' caller's variable.
    ''' </summary>
    Public Sub InProgress(ByVal fTotalFileSize As Int64, ByVal fUnpacked As Int64, ByRef Disposition As RARNET.Decompressor.RarDisposition)

    End Sub
    Public Function get_table_from_str() As welvidor.html.Table


    End Function

    ''' <summary>
    ''' With no As clause, the return type is Object.
    ''' </summary>
    Public Function get_label_type(ByVal a As DataRow)

    End Function


    Public Function add_word_begin_word(ByVal oldStr As String, ByVal addStr As String) As String


    End Function

    ''' <summary>
    ''' The Const has no As clause, so its type is inferred from the literal as Integer. The value
    ''' is the wininet dwFlags bit that makes InternetCheckConnection try an actual connection.
    ''' </summary>
    Public Const FLAG_ICC_FORCE_CONNECTION = &H1


    ''' <summary>
    ''' Copies the value of a key from the named INI section into lpReturnedString, writing at most
    ''' nSize characters, or copies lpDefault if the key is absent. The caller must pass a buffer
    ''' string already at least nSize long. The return value is the number of characters copied, not
    ''' counting the terminating null.
    ''' </summary>
    Private Declare Function GetPrivateProfileStringA Lib "kernel32" Alias "GetPrivateProfileStringA" ( _
        ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, _
        ByVal lpDefault As String, _
        ByVal lpReturnedString As String, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Returns nonzero on success. Passing Nothing as lpKeyName removes the whole section, and
    ''' passing Nothing as lpString removes only that key.
    ''' </summary>
    Private Declare Function WritePrivateProfileStringA Lib "kernel32" Alias "WritePrivateProfileStringA" ( _
        ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, _
        ByVal lpString As String, _
        ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Writes the temp directory path into lpBuffer and returns its length. If nBufferLength is too
    ''' small, it returns the size needed instead, so a result larger than the buffer means the text
    ''' was not written.
    ''' </summary>
    Private Declare Function GetTempPathA Lib "kernel32" Alias "GetTempPathA" ( _
        ByVal nBufferLength As Integer, _
        ByVal lpBuffer As String) As Integer

    ''' <summary>
    ''' Unlike the kernel32 declarations, this one is Public. It returns nonzero when a connection
    ''' to lpszUrl can be made; dwReserved must be 0.
    ''' </summary>
    Public Declare Function InternetCheckConnection Lib "wininet.dll" Alias "InternetCheckConnectionA" ( _
        ByVal lpszUrl As String, _
        ByVal dwFlags As Integer, _
        ByVal dwReserved As Integer) As Integer

End Module
