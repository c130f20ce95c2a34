''' <summary>
''' Only the customer code box is used: buscaCtaCte writes the chosen customer's code into
''' TextBox1 and CajaDiariaCtaCte stores it with the payment.
''' </summary>
Public Class Clientes

End Class
