Public Class اطلاعات_کتاب
    Private Sub اطلاعات_کتاب_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The list hid itself when it opened this form.
        لیست_کتابها.Show()
    End Sub
End Class
