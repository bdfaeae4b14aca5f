''' <summary>
''' A file menu list that power.vb creates when it starts; declared without members, as
''' nothing in this library uses it.
''' </summary>
Public Class history_file_menu
End Class
