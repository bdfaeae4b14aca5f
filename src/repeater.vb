''' <summary>
''' Module-level state shared by every caller: a list, an index into it and a count, with go_next
''' returning True whatever arguments it receives.
''' </summary>
Public Module repeater
    Public dt_array As ArrayList
    Public dt_repeater_index As Integer
    Public max_back As Integer
    Sub New()
        dt_array = New ArrayList()
        dt_repeater_index = -1
        max_back = 20
    End Sub
    Sub init_dt_rp()

    End Sub
    Sub go_pre(ByVal cata As String)

    End Sub
    Public Function go_next(ByVal Ctl_cut1 As ctl_cut, ByVal cata As String) As Boolean
        Return True
    End Function
    Public Sub put_operation()

    End Sub
End Module
