Public Class Articulos

End Class
