Namespace html
    ''' <summary>
    ''' The table's horizontal or vertical lines; Table.init creates them, nothing reads them yet.
    ''' </summary>
    <Serializable()> _
    Public Class Lines
    End Class
End Namespace
