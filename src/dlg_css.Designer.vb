<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlg_css
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents font_color As welvidor.uc_select_color
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents bg_color As welvidor.uc_select_color
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents font_size As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Public WithEvents is_bold As System.Windows.Forms.CheckBox
    Public WithEvents font_family As System.Windows.Forms.ComboBox
    Public WithEvents Label128 As System.Windows.Forms.Label
    Public WithEvents bg_pic As welvidor.uc_img_select
    Public WithEvents bg_position As System.Windows.Forms.ComboBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents bg_repeat As System.Windows.Forms.ComboBox
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents line_through As System.Windows.Forms.CheckBox
    Public WithEvents underline As System.Windows.Forms.CheckBox
    Public WithEvents italic As System.Windows.Forms.CheckBox
    Friend WithEvents other As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

End Class
