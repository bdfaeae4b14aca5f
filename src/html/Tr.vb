Namespace html
    ''' <summary>
    ''' A row of regions, as pic_Distinguish.get_lines finds them.
    ''' </summary>
    <Serializable()> _
    Public Class Tr
        Public Tds As New List(Of Td)

        Public Sub AddTd(ByVal td As Td)
            Tds.Add(td)
        End Sub
    End Class

    ''' <summary>
    ''' One region of a picture: its corner (x, y), width and height.
    ''' </summary>
    <Serializable()> _
    Public Class Td
        Public x, y, w, h As Integer
    End Class
End Namespace
