Public Class حذف_کتاب
End Class
