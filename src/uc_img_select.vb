''' <summary>
''' Chooses a picture: a path box and a button that opens a file dialog for pictures.
''' </summary>
Public Class uc_img_select
    ''' <summary>
    ''' Raised whenever the path changes, chosen or typed.
    ''' </summary>
    Public Event SelectIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' The picture's path; "" when none is chosen.
    ''' </summary>
    Public Function set_img_path() As String
        Return txt_img_path.Text
    End Function

    Private Sub btn_img_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_img_select.Click
        Using ofd As New OpenFileDialog
            ofd.Filter = "图片文件|*.jpg;*.jpeg;*.gif;*.png;*.bmp|所有文件|*.*"
            If ofd.ShowDialog() = DialogResult.OK Then
                txt_img_path.Text = ofd.FileName
            End If
        End Using
    End Sub

    Private Sub txt_img_path_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_img_path.TextChanged
        RaiseEvent SelectIndexChanged(Me, e)
    End Sub
End Class
