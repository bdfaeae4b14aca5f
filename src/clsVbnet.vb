Imports System
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Windows.Forms

Imports System.Data
Imports ICSharpCode.TextEditor
Imports cyvodor

''' <summary>
''' Holds a DataTable, a database type, a path, four template strings and a Boolean flag as public
''' fields, next to functions that take column counts, row heights, label offsets, file names or a
''' database type. In the code shown, every String function returns an empty string whatever its
''' arguments, dsInit returns Nothing, and colorCode leaves the RichTextBox it receives unchanged.
''' Callers that combine their results therefore get empty text, so anything built from them has to
''' handle an empty result.
''' </summary>
Public Class clsVbnet

    ''' <summary>
    ''' Public, so any caller can replace the table at any time.
    ''' </summary>
    Public dt As DataTable
    Public databaseType As String
    Public path As String
    Public template_admin_list As String
    Public template_list As String
    Public template_view As String
    Public template_add As String
    ''' <summary>
    ''' Public Boolean that callers set directly.
    ''' </summary>
    Public template_type As Boolean

    Public Function createDefineVar(ByVal flag As Boolean) As String
        Return ""
    End Function
    '直接根据表生成增删查改所有代码
    Public Function createControl(ByVal columns As Integer, ByVal rowHeight As Integer, ByVal labelLeft As Integer) As String
        Return ""
    End Function

    Public Function createRequest() As String
        Return ""
    End Function

    Public Function createCheck() As String
        Return ""
    End Function

    Public Function create_Contrl_Check_All(ByVal flag As Boolean) As String
        Return ""
    End Function

    Public Function createAddEditCode_binnay() As String
        Return ""
    End Function

    Public Function createAddEditCode() As String
        Return ""
    End Function

    Public Function createEditCode_binnay() As String
        Return ""
    End Function

    Public Function createAddEditCode_control() As String
        Return ""
    End Function
    Public Function createAddEditCode_control_check() As String
        Return ""
    End Function
    Public Function createCheckExist(ByVal flag As String) As String
        Return ""
    End Function
    '创建点击列表上标题进行排序的查询代码
    Public Function create_seek() As String
        Return ""
    End Function


    '创建管理员组件
    Public Function createDatagrid(ByVal file_name As String, ByVal edit_file_name As String) As String
        Return ""
    End Function
    Public Function createLists(ByVal file_name As String, ByVal edit_file_name As String) As String
        Return ""
    End Function
    '创建查询时的查询代码
    Public Function createDatagrid_More_Query(ByVal file_name As String, ByVal edit_file_name As String) As String
        Return ""
    End Function


    Public Function createForm(ByVal columns As Integer, ByVal rowHeight As Integer, ByVal labelLeft As Integer) As String
        Return ""
    End Function
    Public Function createListAdd(ByVal columns As Integer, ByVal rowHeight As Integer, ByVal labelLeft As Integer) As String
        Return ""
    End Function
    Public Function createListEdit(ByVal columns As Integer, ByVal rowHeight As Integer, ByVal labelLeft As Integer) As String
        Return ""
    End Function
    ''' <summary>
    ''' The databaseType parameter shadows the public field of the same name inside this function;
    ''' it returns an empty string.
    ''' </summary>
    Public Function createInsert(ByVal databaseType As String) As String
        Return ""
    End Function
    Public Function createBinaryInsert() As String
        Return ""
    End Function
    Public Function createBinaryUpdate() As String
        Return ""
    End Function
    ''' <summary>
    ''' The parameter again shadows the field named databaseType; the function returns an empty
    ''' string.
    ''' </summary>
    Public Function createUpdate(ByVal databaseType As String) As String
        Return ""
    End Function
    Public Function createDelete() As String
        Return ""
    End Function
    Public Function createDatagridCellChange() As String
        Return ""
    End Function
    Public Function createClearActive() As String
        Return ""
    End Function
    Public Function createGetValueFromTableToActive() As String
        Return ""
    End Function
    ''' <summary>
    ''' Returns Nothing rather than the DataSet passed in, so callers must check for Nothing before
    ''' using the result.
    ''' </summary>
    Public Function dsInit(ByVal ds As DataSet, ByVal tableName As String) As DataSet
        Return Nothing
    End Function

    Public Function createAdvaceSeek() As String
        Return ""
    End Function
    Public Function createViewRecord(ByVal view_file As String) As String
        Return ""
    End Function
    ''' <summary>
    ''' Leaves the passed RichTextBox unchanged.
    ''' </summary>
    Public Sub colorCode(ByVal code As RichTextBox)

    End Sub
End Class
