' Gathers code-generation settings in public fields: a source DataTable, the database type, an
' output path, template names and a template flag. It offers one method per generated fragment,
' plus helpers to prepare a DataSet and to color text in a RichTextBox. Every String-returning
' method and dsInit return Nothing, and colorCode does nothing. Callers that join the fragments
' therefore get Nothing, and no method reads the fields.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Public Class clsAsp
    Public dt As DataTable
    Public databaseType As String
    Public goUrl As Boolean
    Public path As String
    Public template_admin_list As String
    Public template_list As String
    Public template_view As String
    Public template_add As String
    Public template_type As Boolean
    ''' <summary>
    ''' 组成过滤语句，用于查询那些字段，同时需要更新DS的值。
    ''' </summary>
    Function getSeekby() As String
        ' Returns Nothing rather than a filter clause. Joining it with & gives an empty string in
        ' VB, but calling a String method on it throws NullReferenceException.
        Return Nothing
    End Function
    ''' <summary>
    ''' 组成排序语句段，需要按时间顺序排队，如果没有要求，则按第一个字段排序。
    ''' 1.获取所有的字段出来。
    ''' </summary>
    Function getOrderby() As String
        ' No field list is read and there is no fallback to the first field, so the result is
        ' Nothing.
        Return Nothing
    End Function
    ''' <summary>
    ''' 创建JS部分，用于编辑窗口。
    ''' </summary>
    Function CreateJS() As String
        Return Nothing
    End Function

    ''' <summary>
    ''' 创建表单。
    ''' </summary>
    ''' <param name="modFlag">是添加还是新增标志。true表示新增，false表示修改。</param>
    Function createForm(ByVal modFlag As Boolean) As String
        ' modFlag is not read, so adding and editing give the same result.
        Return Nothing
    End Function

    ''' <summary>
    ''' Private, and no member of the class calls it or createSelectEdit.
    ''' </summary>
    Private Function createSelect() As String
        Return Nothing
    End Function

    Private Function createSelectEdit() As String
        Return Nothing
    End Function
    Function createDel() As String
        Return Nothing
    End Function

    Function createCheckExist() As String
        Return Nothing
    End Function
    Function createInsert() As String
        Return Nothing
    End Function

    Function createUpdate() As String
        Return Nothing
    End Function
    Function createAddCode() As String
        Return Nothing
    End Function
    Function createEditCode() As String
        Return Nothing
    End Function
    Function createAddEditCode() As String
        Return Nothing
    End Function
    Function createDatagridNoPages() As String
        Return Nothing
    End Function
    Function createDatagrid(ByVal file As String) As String
        Return Nothing
    End Function
    ''' <summary>
    ''' 生成datalist分页的代码。
    ''' </summary>
    ''' <remarks>生成datalist分页的代码。</remarks>
    Function createDataList(ByVal aspfile As String, ByVal aspModifyFile As String) As String
        Return Nothing
    End Function
    Function createViewRecord() As String
        Return Nothing
    End Function
    Function createOftenUseCode() As String
        Return Nothing
    End Function

    ''' <summary>
    ''' 初始化ds.
    ''' </summary>
    ''' <param name="ds">传入进来的ds对象</param>
    ''' <returns>初始化好的ds</returns>
    Public Function dsInit(ByVal ds As DataSet) As DataSet
        ' The passed ds is not returned, so a caller that assigns the result replaces its DataSet
        ' reference with Nothing.
        Return Nothing
    End Function
    ''' <summary>
    ''' 给代码上色
    ''' </summary>
    ''' <param name="code">需要上色的代码，该控件需要是rich文本控件</param>
    ''' <remarks>给代码上色</remarks>
    Public Sub colorCode(ByVal code As System.Windows.Forms.RichTextBox)
    End Sub

End Class
