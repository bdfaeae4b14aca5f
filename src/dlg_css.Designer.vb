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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.font_color = New welvidor.uc_select_color
        Me.Label3 = New System.Windows.Forms.Label
        Me.bg_color = New welvidor.uc_select_color
        Me.Label4 = New System.Windows.Forms.Label
        Me.font_size = New System.Windows.Forms.NumericUpDown
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.font_family = New System.Windows.Forms.ComboBox
        Me.Button49 = New System.Windows.Forms.Button
        Me.is_bold = New System.Windows.Forms.CheckBox
        Me.italic = New System.Windows.Forms.CheckBox
        Me.underline = New System.Windows.Forms.CheckBox
        Me.line_through = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.bg_pic = New welvidor.uc_img_select
        Me.Label5 = New System.Windows.Forms.Label
        Me.bg_position = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.bg_repeat = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.other = New System.Windows.Forms.TextBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.font_size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(254, 420)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "确定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "取消"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.font_color)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.bg_color)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.font_size)
        Me.GroupBox1.Controls.Add(Me.Label127)
        Me.GroupBox1.Controls.Add(Me.Label128)
        Me.GroupBox1.Controls.Add(Me.font_family)
        Me.GroupBox1.Controls.Add(Me.Button49)
        Me.GroupBox1.Controls.Add(Me.is_bold)
        Me.GroupBox1.Controls.Add(Me.italic)
        Me.GroupBox1.Controls.Add(Me.underline)
        Me.GroupBox1.Controls.Add(Me.line_through)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.bg_pic)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.bg_position)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.bg_repeat)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.other)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(388, 214)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "样式"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "字体颜色："
        '
        'font_color
        '
        Me.font_color.Location = New System.Drawing.Point(80, 22)
        Me.font_color.Name = "font_color"
        Me.font_color.Size = New System.Drawing.Size(110, 21)
        Me.font_color.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(200, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "背景颜色："
        '
        'bg_color
        '
        Me.bg_color.Location = New System.Drawing.Point(270, 22)
        Me.bg_color.Name = "bg_color"
        Me.bg_color.Size = New System.Drawing.Size(110, 21)
        Me.bg_color.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "字体大小："
        '
        'font_size
        '
        Me.font_size.Location = New System.Drawing.Point(80, 52)
        Me.font_size.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.font_size.Name = "font_size"
        Me.font_size.Size = New System.Drawing.Size(60, 21)
        Me.font_size.TabIndex = 5
        Me.font_size.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(146, 56)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(29, 12)
        Me.Label127.TabIndex = 6
        Me.Label127.Text = "像素"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(200, 56)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(41, 12)
        Me.Label128.TabIndex = 7
        Me.Label128.Text = "字体："
        '
        'font_family
        '
        Me.font_family.FormattingEnabled = True
        Me.font_family.Items.AddRange(New Object() {"宋体", "黑体", "楷体", "微软雅黑", "Arial", "Tahoma", "Verdana", "Times New Roman"})
        Me.font_family.Location = New System.Drawing.Point(270, 52)
        Me.font_family.Name = "font_family"
        Me.font_family.Size = New System.Drawing.Size(80, 20)
        Me.font_family.TabIndex = 8
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(354, 51)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(26, 21)
        Me.Button49.TabIndex = 9
        Me.Button49.Text = "..."
        Me.Button49.UseVisualStyleBackColor = True
        '
        'is_bold
        '
        Me.is_bold.AutoSize = True
        Me.is_bold.Location = New System.Drawing.Point(12, 84)
        Me.is_bold.Name = "is_bold"
        Me.is_bold.Size = New System.Drawing.Size(48, 16)
        Me.is_bold.TabIndex = 10
        Me.is_bold.Text = "粗体"
        Me.is_bold.UseVisualStyleBackColor = True
        '
        'italic
        '
        Me.italic.AutoSize = True
        Me.italic.Location = New System.Drawing.Point(80, 84)
        Me.italic.Name = "italic"
        Me.italic.Size = New System.Drawing.Size(48, 16)
        Me.italic.TabIndex = 11
        Me.italic.Text = "斜体"
        Me.italic.UseVisualStyleBackColor = True
        '
        'underline
        '
        Me.underline.AutoSize = True
        Me.underline.Location = New System.Drawing.Point(148, 84)
        Me.underline.Name = "underline"
        Me.underline.Size = New System.Drawing.Size(60, 16)
        Me.underline.TabIndex = 12
        Me.underline.Text = "下划线"
        Me.underline.UseVisualStyleBackColor = True
        '
        'line_through
        '
        Me.line_through.AutoSize = True
        Me.line_through.Location = New System.Drawing.Point(228, 84)
        Me.line_through.Name = "line_through"
        Me.line_through.Size = New System.Drawing.Size(60, 16)
        Me.line_through.TabIndex = 13
        Me.line_through.Text = "删除线"
        Me.line_through.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "背景图片："
        '
        'bg_pic
        '
        Me.bg_pic.Location = New System.Drawing.Point(80, 112)
        Me.bg_pic.Name = "bg_pic"
        Me.bg_pic.Size = New System.Drawing.Size(300, 21)
        Me.bg_pic.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "背景位置："
        '
        'bg_position
        '
        Me.bg_position.FormattingEnabled = True
        Me.bg_position.Items.AddRange(New Object() {"top left", "top center", "top right", "center left", "center", "center right", "bottom left", "bottom center", "bottom right"})
        Me.bg_position.Location = New System.Drawing.Point(80, 142)
        Me.bg_position.Name = "bg_position"
        Me.bg_position.Size = New System.Drawing.Size(110, 20)
        Me.bg_position.TabIndex = 17
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(200, 146)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 12)
        Me.Label47.TabIndex = 18
        Me.Label47.Text = "背景重复："
        '
        'bg_repeat
        '
        Me.bg_repeat.FormattingEnabled = True
        Me.bg_repeat.Items.AddRange(New Object() {"repeat", "no-repeat", "repeat-x", "repeat-y"})
        Me.bg_repeat.Location = New System.Drawing.Point(270, 142)
        Me.bg_repeat.Name = "bg_repeat"
        Me.bg_repeat.Size = New System.Drawing.Size(110, 20)
        Me.bg_repeat.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "其它："
        '
        'other
        '
        Me.other.Location = New System.Drawing.Point(80, 172)
        Me.other.Name = "other"
        Me.other.Size = New System.Drawing.Size(300, 21)
        Me.other.TabIndex = 21
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 234)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(388, 176)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'dlg_css
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(412, 459)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg_css"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CSS 样式"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.font_size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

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
