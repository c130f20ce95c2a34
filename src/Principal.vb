Public Class Principal

End Class
