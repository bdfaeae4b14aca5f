''' <summary>
''' Both members are Shared and return Nothing for every input, so any caller receives a null String
''' and must handle it.
''' </summary>
Public Class swf_pixviewer
    Public Shared Function create_flash_switch_code_Pixviewer(ByVal dt As DataTable, ByVal _space_level As String, ByVal a As DataRow) As String
        Return Nothing
    End Function

    Public Shared Function create_flash_switch_static_pixviewer_code(ByVal dt As DataTable, ByVal _space_level As String, ByVal is_swf_files As String, ByVal w As String, ByVal h As String, ByVal a As DataRow) As String
        Return Nothing
    End Function
End Class
