''' <summary>
''' Shows the picture being cut; its picture surface img draws the regions found on it.
''' </summary>
Public Class ctl_cut
End Class
