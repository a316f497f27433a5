<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class لیست_کتابها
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
        Me.components = New System.ComponentModel.Container()
        Me.books = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.del1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.حذفکتابToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.del1.SuspendLayout()
        Me.SuspendLayout()
        '
        'books
        '
        Me.books.AllowColumnReorder = True
        Me.books.AllowDrop = True
        Me.books.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.books.ContextMenuStrip = Me.del1
        Me.books.FullRowSelect = True
        Me.books.GridLines = True
        Me.books.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.books.Location = New System.Drawing.Point(12, 12)
        Me.books.MultiSelect = False
        Me.books.Name = "books"
        Me.books.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.books.RightToLeftLayout = True
        Me.books.Size = New System.Drawing.Size(739, 354)
        Me.books.TabIndex = 1
        Me.books.UseCompatibleStateImageBehavior = False
        Me.books.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "نام کتاب"
        Me.ColumnHeader8.Width = 198
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "نویسنده"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 140
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "ناشر"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 108
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "سال انتشار"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 67
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "شمارگان"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 97
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "موضوع"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "جلد"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader14.Width = 45
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Visible = False
        '
        'del1
        '
        Me.del1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.حذفکتابToolStripMenuItem})
        Me.del1.Name = "del1"
        Me.del1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.del1.Size = New System.Drawing.Size(122, 26)
        '
        'Button2
        '
        Me.Button2.AutoSize = True
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Image = My.Resources.Resources.refresh
        Me.Button2.Location = New System.Drawing.Point(294, 372)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(177, 79)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "به روز کردن کتاب ها"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Image = My.Resources.Resources.del1
        Me.Button1.Location = New System.Drawing.Point(12, 372)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(177, 79)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "حذف کتاب"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.AutoSize = True
        Me.Button3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Image = My.Resources.Resources._12
        Me.Button3.Location = New System.Drawing.Point(574, 372)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(177, 79)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "کپی نام تمامی کتاب" & ChrW(&H200C) & "ها"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'حذفکتابToolStripMenuItem
        '
        Me.حذفکتابToolStripMenuItem.Image = My.Resources.Resources.Delete
        Me.حذفکتابToolStripMenuItem.Name = "حذفکتابToolStripMenuItem"
        Me.حذفکتابToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.حذفکتابToolStripMenuItem.Text = "حذف کتاب"
        '
        'لیست_کتابها
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 457)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.books)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "لیست_کتابها"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "                                                                                                                  لیست کتابها"
        Me.del1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents books As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents del1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents حذفکتابToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
