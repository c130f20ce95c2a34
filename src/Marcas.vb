''' <summary>
''' Declares Marcas with no members or behaviour of its own.
''' </summary>
Public Class Marcas

End Class
