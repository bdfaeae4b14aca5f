' Builds a CSS declaration block as text in RichTextBox1 from the dialog's style controls. Each
' wired change handler calls create_css, which clears the box and rewrites every line, so the text
' follows the current control values. The OK and Cancel buttons only close the form.
Imports System.Windows.Forms
Public Class dlg_css
    ''' <summary>
    ''' Neither button reads, returns or stores the generated text; both just close the form.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.Close()
    End Sub


    ''' <summary>
    ''' Rebuilds from scratch on each call, appending one declaration per line in a fixed order. For
    ''' example, with italic and bold checked and a font size of 12, the box begins "font-style:
    ''' italic ;" then "font-weight: bold ; " then the color line, then "font-size: 12px ; ".
    ''' </summary>
    Public Sub create_css()
        Me.RichTextBox1.Clear()

        If Me.italic.Checked = True Then
            Me.RichTextBox1.AppendText("font-style: italic ;" + vbCrLf)
        End If
        ' Underline and line-through are merged into one text-decoration declaration. With both
        ' checked the line is "text-decoration: underline line-through; ".
        If Me.underline.Checked = True Then
            Me.RichTextBox1.AppendText("text-decoration: underline" + If(Me.line_through.Checked, " line-through", "") + "; " + vbCrLf)
        ElseIf Me.line_through.Checked = True Then
            Me.RichTextBox1.AppendText("text-decoration: line-through; " + vbCrLf)
        End If
        If Me.is_bold.Checked = True Then
            Me.RichTextBox1.AppendText("font-weight: bold ; " + vbCrLf)
        End If
        ' Color and background-color are written on every call, using whatever set_color returns.
        Me.RichTextBox1.AppendText("color: " + Me.font_color.set_color + " ; " + vbCrLf)
        Me.RichTextBox1.AppendText("font-size: " + Me.font_size.Value.ToString + "px ; " + vbCrLf)
        Me.RichTextBox1.AppendText("font-family: " + Me.font_family.Text + " ; " + vbCrLf)

        Me.RichTextBox1.AppendText("background-color: " + Me.bg_color.set_color + " ; " + vbCrLf)
        ' Background-image is emitted only when set_img_path returns a non-empty path; the method
        ' is called once for the test and again for the value.
        If Me.bg_pic.set_img_path() <> "" Then


            Me.RichTextBox1.AppendText("background-image: url(" + Me.bg_pic.set_img_path() + ") ; " + vbCrLf)
        End If

        ' Position and repeat are written unconditionally, so an empty selection gives
        ' "background-position:  ; ".
        Me.RichTextBox1.AppendText("background-position: " + Me.bg_position.Text + " ; " + vbCrLf)
        Me.RichTextBox1.AppendText("background-repeat: " + Me.bg_repeat.Text + " ; " + vbCrLf)
        ' The free-text field is appended verbatim plus " ;", so leaving it empty still adds a
        ' line holding only " ;".
        Me.RichTextBox1.AppendText(Me.other.Text + " ; " + vbCrLf)

    End Sub

    Public Sub set_css()
        If Me.is_bold.Checked = True Then

        End If
    End Sub

    Private Sub font_color_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.create_css()
    End Sub


    ''' <summary>
    ''' Each control change regenerates the whole block rather than patching one line.
    ''' </summary>
    Private Sub underline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles underline.CheckedChanged
        Me.create_css()
    End Sub

    Private Sub italic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles italic.CheckedChanged
        Me.create_css()
    End Sub

    Private Sub line_through_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles line_through.CheckedChanged
        Me.create_css()
    End Sub

    Private Sub is_bold_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles is_bold.CheckedChanged
        Me.create_css()
    End Sub

    Private Sub font_color_SelectIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles font_color.SelectIndexChanged
        Me.create_css()
    End Sub

    Private Sub bg_color_SelectIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg_color.SelectIndexChanged
        Me.create_css()
    End Sub

    Private Sub bg_pic_SelectIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg_pic.SelectIndexChanged
        Me.create_css()
    End Sub

    Private Sub bg_position_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg_position.SelectedIndexChanged
        Me.create_css()
    End Sub

    Private Sub bg_repeat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bg_repeat.SelectedIndexChanged
        Me.create_css()
    End Sub

    Private Sub font_size_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles font_size.ValueChanged
        Me.create_css()
    End Sub

    ''' <summary>
    ''' A font_size edit may fire both ValueChanged and TextChanged. The second rebuild produces the
    ''' same text because create_css clears the box first.
    ''' </summary>
    Private Sub font_size_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles font_size.TextChanged
        Me.create_css()
    End Sub

    Private Sub font_family_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles font_family.SelectedIndexChanged
        Me.create_css()
    End Sub

    Private Sub other_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles other.TextChanged
        Me.create_css()
    End Sub
End Class
