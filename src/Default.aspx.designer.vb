Partial Public Class _Default
End Class
