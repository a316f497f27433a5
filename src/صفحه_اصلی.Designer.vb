<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class صفحه_اصلی
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(62, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(177, 79)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "لیست کتابها"
        '
        'صفحه_اصلی
        '
        Me.ClientSize = New System.Drawing.Size(300, 160)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "صفحه_اصلی"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مدیریت کتابخانه"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
