''' <summary>
''' Every member is Shared, so it is called on the class itself rather than an instance;
''' create_flash_switch_code4 returns Nothing for any table, string and row given.
''' </summary>
Public Class swf_bcastr4
    Public Shared Function create_flash_switch_code4(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        Return Nothing
    End Function
    Public Shared Sub create_flash_switch_code4_xml(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow, ByVal file_path As String)

    End Sub
    Public Shared Sub write_static(ByVal filename As String, ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow)

    End Sub
    Public Shared Sub out_file(ByVal filename As String, ByVal content As String)

    End Sub
End Class
