''' <summary>
''' A control of the program that power.vb names only in signatures; declared without members, as
''' nothing in this library uses it.
''' </summary>
Public Class uc_property
    Inherits UserControl
End Class
