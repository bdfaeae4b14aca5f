' Keeps each row's integer height in a list that can be serialized.
Namespace html
    <Serializable()> _
    Public Class Row
        Public Height As Integer
    End Class

    <Serializable()> _
    Public Class Rows
        Inherits List(Of Row)
    End Class
End Namespace
