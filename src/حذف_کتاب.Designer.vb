<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class حذف_کتاب
    Inherits اطلاعات_کتاب

    'Required by the Windows Form Designer
    'The eight labelled text boxes are those of اطلاعات_کتاب.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'حذف_کتاب
        '
        Me.Name = "حذف_کتاب"
        Me.Text = "حذف کتاب"
        Me.ResumeLayout(False)

    End Sub
End Class
