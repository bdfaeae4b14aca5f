' Keeps each column's integer width in a list that can be serialized.
Namespace html
    <Serializable()> _
    Public Class Column
        Public Width As Integer
    End Class

    <Serializable()> _
    Public Class Columns
        Inherits List(Of Column)
    End Class
End Namespace
