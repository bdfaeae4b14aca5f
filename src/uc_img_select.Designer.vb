<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_img_select
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.txt_img_path = New System.Windows.Forms.TextBox
        Me.btn_img_select = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txt_img_path
        '
        Me.txt_img_path.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_img_path.Location = New System.Drawing.Point(0, 0)
        Me.txt_img_path.Name = "txt_img_path"
        Me.txt_img_path.Size = New System.Drawing.Size(264, 21)
        Me.txt_img_path.TabIndex = 0
        '
        'btn_img_select
        '
        Me.btn_img_select.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_img_select.Location = New System.Drawing.Point(268, 0)
        Me.btn_img_select.Name = "btn_img_select"
        Me.btn_img_select.Size = New System.Drawing.Size(32, 21)
        Me.btn_img_select.TabIndex = 1
        Me.btn_img_select.Text = "..."
        Me.btn_img_select.UseVisualStyleBackColor = True
        '
        'uc_img_select
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btn_img_select)
        Me.Controls.Add(Me.txt_img_path)
        Me.Name = "uc_img_select"
        Me.Size = New System.Drawing.Size(300, 21)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents txt_img_path As System.Windows.Forms.TextBox
    Friend WithEvents btn_img_select As System.Windows.Forms.Button

End Class
