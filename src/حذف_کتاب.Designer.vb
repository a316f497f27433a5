<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class حذف_کتاب
    Inherits اطلاعات_کتاب

    'Required by the Windows Form Designer
    'The eight labelled text boxes are those of اطلاعات_کتاب.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.del1
        Me.Button1.Location = New System.Drawing.Point(12, 322)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(177, 40)
        Me.Button1.Text = "حذف کتاب"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'حذف_کتاب
        '
        Me.ClientSize = New System.Drawing.Size(400, 374)
        Me.Controls.Add(Me.Button1)
        Me.Name = "حذف_کتاب"
        Me.Text = "حذف کتاب"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
