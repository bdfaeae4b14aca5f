' Stand-in for the ICSharpCode.TextEditor editor control, which no package registry serves.
' power.vb names the type only in a signature, so it is the type alone, with no members.
Namespace ICSharpCode.TextEditor
    Public Class TextEditorControl
        Inherits System.Windows.Forms.Control
    End Class
End Namespace
