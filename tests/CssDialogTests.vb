''' <summary>
''' Checks that dlg_css rebuilds the CSS text in RichTextBox1 as each control changes, with every
''' declaration ending in " ;".
''' </summary>
Public Class CssDialogTests
    <Fact>
    Public Sub ChosenStylesAppearInTheCssText()
        Using dialog As New dlg_css
            dialog.Show()
            dialog.italic.Checked = True
            dialog.is_bold.Checked = True
            dialog.font_size.Value = 14
            dialog.font_color.set_color = "#FF0000"
            Dim css As String = dialog.RichTextBox1.Text
            Assert.Contains("font-style: italic ;", css)
            Assert.Contains("font-weight: bold ;", css)
            Assert.Contains("color: #FF0000 ;", css)
            Assert.Contains("font-size: 14px ;", css)
            ' No background-image declaration appears while no picture path is set.
            Assert.DoesNotContain("background-image", css)
            ' Setting the path text directly, without the file dialog, is enough to add the url()
            ' declaration.
            dialog.bg_pic.txt_img_path.Text = "/tmp/bg.png"
            Assert.Contains("background-image: url(/tmp/bg.png) ;", dialog.RichTextBox1.Text)
        End Using
    End Sub
End Class
