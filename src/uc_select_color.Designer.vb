<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_select_color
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
        Me.cbx_color = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'cbx_color
        '
        Me.cbx_color.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbx_color.FormattingEnabled = True
        Me.cbx_color.Items.AddRange(New Object() {"#000000", "#FFFFFF", "#FF0000", "#00FF00", "#0000FF", "#FFFF00", "#00FFFF", "#FF00FF", "#808080", "#C0C0C0"})
        Me.cbx_color.Location = New System.Drawing.Point(0, 0)
        Me.cbx_color.Name = "cbx_color"
        Me.cbx_color.Size = New System.Drawing.Size(110, 20)
        Me.cbx_color.TabIndex = 0
        '
        'uc_select_color
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cbx_color)
        Me.Name = "uc_select_color"
        Me.Size = New System.Drawing.Size(110, 21)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbx_color As System.Windows.Forms.ComboBox

End Class
