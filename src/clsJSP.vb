''' <summary>
''' Holds a DataTable and a database-type string as public fields and exposes functions that take
''' flags, file names or a DataSet and return strings, yet every function here returns Nothing and
''' no member reads either field. Since each result is Nothing, the order of calls does not change
''' what any call returns.
''' </summary>
Public Class clsJsp
    Public dt As DataTable
    Public databaseType As String

    ''' <summary>
    ''' Returns Nothing whatever ds holds, so a caller that keeps this result in place of the
    ''' DataSet it passed ends up holding no DataSet.
    ''' </summary>
    Public Function dsInit(ByVal ds As DataSet) As DataSet
        Return Nothing
    End Function

    Public Function getSeekby() As String
        Return Nothing
    End Function


    Public Function getOrderby() As String
        Return Nothing
    End Function


    Public Function createDefineVar(ByVal flag As Boolean) As String
        Return Nothing
    End Function

    Public Function varInit() As String
        Return Nothing
    End Function

    Public Function getValueFromTable() As String
        Return Nothing
    End Function

    Public Function createRequst() As String
        Return Nothing
    End Function

    Public Function CreateJS() As String
        Return Nothing
    End Function

    Public Function createForm(ByVal modFlag As Boolean) As String
        Return Nothing
    End Function

    Private Function aci() As String
        Return Nothing
    End Function

    Public Function create_gl_list_add() As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Like the parameterless overload, this ignores s1 and returns Nothing, so both forms give the
    ''' same result.
    ''' </summary>
    Public Function create_gl_list_add(ByVal s1 As String) As String
        Return Nothing
    End Function


    Public Function create_list(ByVal aspfile As String, ByVal aspModifyFile As String) As String
        Return Nothing
    End Function
    Public Function create_gl_list(ByVal aspfile As String, ByVal aspModifyFile As String) As String
        Return Nothing
    End Function

    Public Function createCheckExist(ByVal flag As String) As String
        Return Nothing
    End Function

    Public Function createSelect() As String
        Return Nothing
    End Function
    Public Function createInsert() As String
        Return Nothing
    End Function
    Public Function createUpdate() As String
        Return Nothing
    End Function

    Public Function createAddEditCode() As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Return leaves the Sub at once, so the RichTextBox keeps its text and formatting unchanged.
    ''' </summary>
    Public Sub colorCode(ByVal code As System.Windows.Forms.RichTextBox)
        Return
    End Sub

End Class
