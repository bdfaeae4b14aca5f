''' <summary>
''' Picks a colour from an editable list; the colour is CSS text such as "#FF0000".
''' </summary>
Public Class uc_select_color
    ''' <summary>
    ''' Raised whenever the colour changes, picked from the list or typed.
    ''' </summary>
    Public Event SelectIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' The colour as CSS text; "" when none is set.
    ''' </summary>
    Public Property set_color() As String
        Get
            Return cbx_color.Text
        End Get
        Set(ByVal value As String)
            cbx_color.Text = value
        End Set
    End Property

    Private Sub cbx_color_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_color.TextChanged
        RaiseEvent SelectIndexChanged(Me, e)
    End Sub
End Class
