''' <summary>
''' A dialog of the program that power.vb creates when it starts; declared without members, as
''' nothing in this library opens it.
''' </summary>
Public Class dlg_data_tj
    Inherits Form
End Class
