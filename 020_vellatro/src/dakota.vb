Partial Public Class dakota
End Class
