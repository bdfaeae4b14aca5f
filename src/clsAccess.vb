' Holds database connection settings in public fields and offers a query method plus routines that
' take a DataSet. Query returns Nothing for any input, and the DataSet routines leave their
' argument unchanged. No method reads the fields.
Imports System.Windows.Forms

Public Class clsAccess
    Public dt As DataTable
    Public ip As String
    Public port As String
    Public username As String
    Public password As String
    Public database As String
    Public codetype As String
    Public mulLanguage As Boolean
    ''' <summary>
    ''' 执行查询语句
    ''' </summary>
    ''' <param name="ds1">需要添加表信息的DS</param>
    ''' <param name="sql">具体SQL语句</param>
    ''' <param name="database">要查询的字符串</param>
    ''' <param name="tableName">添加到系统的临时表名</param>
    ''' <returns>返回从表中查询到的值，类型为DataTable类型</returns>
    ''' <remarks>对表数据进行更新，把结果置于DataTable环境下。</remarks>
    Function Query(ByVal ds1 As DataSet, ByVal sql As String, ByVal database As String, ByVal tableName As String) As DataTable
        ' Inside Query the database parameter shadows the database field. Nothing comes back for
        ' every argument, and ds1 gains no table.
        Return Nothing
    End Function
    Sub getAllTablesFields(ByVal ds_tmp As DataSet)


    End Sub

    Sub getAllViewsFields(ByVal ds_tmp As DataSet)


    End Sub

    ''' <summary>
    ''' 创建DataSet。
    ''' </summary>
    ''' <param name="ds_tmp">传入进来的DataSet对象</param>
    ''' <remarks>创建DataSet对象，对所有的表结构和视图的结构添加至DataSet中。</remarks>
    Sub createDataset(ByVal ds_tmp As DataSet)

    End Sub
End Class
