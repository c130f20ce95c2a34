''' <summary>
''' Datos globales de la sesión: quién usa el programa y qué pantalla abrió cada búsqueda.
''' </summary>
Module classVariables
    Public Usuario As String = My.Settings.Usuario
    Public Jornada As String = ""
    Public Admin As String = My.Settings.Admin
    Public dondeBuscaArticulo As String = ""
    Public dondeBuscaCliente As String = ""
    Public dondeBuscaProveedor As String = ""
    Public dondeBuscaLaboratorio As String = ""
    Public NumeroComprobante As String = ""
End Module
