' Stand-in for the ScintillaNET editor control, which no package registry serves. power.vb names
' the type only in signatures, so it is the type alone, with no members.
Namespace ScintillaNet
    Public Class Scintilla
        Inherits System.Windows.Forms.Control
    End Class
End Namespace
