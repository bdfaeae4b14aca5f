' Keeps Cell objects in a list that can be serialized along with them.
Namespace html
    <Serializable()> _
    Public Class Cells
        Inherits List(Of Cell)
    End Class
End Namespace
