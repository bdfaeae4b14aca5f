''' <summary>
''' The picture surface of ctl_cut: shows the picture and draws each region it was handed as a
''' rectangle over it.
''' </summary>
Public Class ctl_cut_img
    Inherits PictureBox

    ''' <summary>
    ''' The regions, one row each with the columns x, y, w and h; Nothing until gSetrecord.
    ''' </summary>
    Public records As DataTable

    Public Sub gSetrecord(ByVal records As DataTable)
        Me.records = records
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
        MyBase.OnPaint(pe)
        If records Is Nothing Then
            Return
        End If
        For Each record As DataRow In records.Rows
            pe.Graphics.DrawRectangle(Pens.Red, CInt(record("x")), CInt(record("y")), CInt(record("w")), CInt(record("h")))
        Next
    End Sub
End Class
