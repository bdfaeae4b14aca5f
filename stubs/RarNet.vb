' Stand-in for the types of the RAR library (RARNET) that power.vb names only in signatures; no
' package registry serves that library. Types alone, with no behaviour.
Namespace RARNET.Decompressor
    Public Class RAREntry
    End Class

    Public Enum RarDisposition
        ' Visual Basic needs one member in an Enum; nothing reads it.
        None
    End Enum
End Namespace
