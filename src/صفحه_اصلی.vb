Public Class صفحه_اصلی
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closing the list shows this page again.
        لیست_کتابها.Show()
        Me.Hide()
    End Sub
End Class
