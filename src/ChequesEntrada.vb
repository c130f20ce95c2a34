''' <summary>
''' Entrada de cheques de una venta o de un pago; CajaDiaria, CajaDiaria1 y CajaDiariaCtaCte la
''' abren con el nombre del cliente en lblDescripcion.
''' </summary>
Public Class ChequesEntrada

End Class
