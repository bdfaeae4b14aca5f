''' <summary>
''' Keeps connection settings (ip, port, username, password, database), a DataTable, a code type and
''' a language flag as public fields; Query returns Nothing and both Subs have empty bodies, so no
''' member reads or sets these fields.
''' </summary>
Public Class clsMssql
    Public dt As DataTable
    Public ip As String
    Public port As String
    Public username As String
    Public password As String
    Public database As String
    Public codetype As String
    Public mulLanguage As Boolean

    ''' <summary>
    ''' Ignores all four arguments; its database parameter hides the field of the same name within
    ''' this function.
    ''' </summary>
    Public Function Query(ByVal ds1 As System.Data.DataSet, ByVal sql As String, ByVal database As String, ByVal tableName As String) As DataTable
        Return Nothing
    End Function
    '-------------------------------------------------------------------------------------------------------
    Public Sub getAllTablesFields(ByVal ds_tmp As DataSet)
    End Sub
    '-------------------------------------------------------------------------------------------------------
    Public Sub createDataset(ByVal ds_tmp As DataSet)
    End Sub
    '-----------------------------------------------------------------------------------------------------
End Class
