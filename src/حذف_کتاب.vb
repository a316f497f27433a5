Public Class حذف_کتاب
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim names() As String
        My.Computer.FileSystem.DeleteDirectory("C:\listbooks\" & TextBox1.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)
        ' Only the title itself is blanked; the list drops the blank title that ",," leaves.
        names = Split(My.Computer.FileSystem.ReadAllText("C:\namebook\list.txt"), ",")
        For i As Int32 = 0 To UBound(names)
            If names(i) = TextBox1.Text Then names(i) = ""
        Next
        My.Computer.FileSystem.WriteAllText("C:\namebook\list.txt", Join(names, ","), False)
        Me.Close()
    End Sub

    Private Sub حذف_کتاب_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' اطلاعات_کتاب's handler, which runs first, has shown the list again; it is read anew so
        ' that a deleted book is gone.
        لیست_کتابها.Button2.PerformClick()
    End Sub
End Class
