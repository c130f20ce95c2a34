Public Class formEtiquetas

End Class
