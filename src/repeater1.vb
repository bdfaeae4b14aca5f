''' <summary>
''' Module-level members shared by every caller: one DataTable, and go_next, which returns True
''' whatever control and string it is passed.
''' </summary>
Public Module repeater1
    Public dt_rp As DataTable
    Sub New()
        dt_rp = New DataTable
    End Sub
    Sub init_dt_rp()

    End Sub
    Sub go_pre(ByVal cata As String)

    End Sub
    Public Function go_next(ByVal Ctl_cut1 As ctl_cut, ByVal cata As String) As Boolean
        Return True
    End Function
    Public Sub put_operation(ByVal cata As String, ByVal id As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer)

    End Sub
End Module
