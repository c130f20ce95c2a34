Imports System.IO
Imports System.Reflection
Imports Sistema

' VentaAFIP, CajaDiariaAFIP (invoices) and CajaDiariaAFIP1 (credit notes) as a user drives them, against the
' AFIP stand-in that each test starts.
Public Class AfipTests
    Implements IDisposable

    Private ReadOnly afip As New ServidorAfip()
    Private venta As VentaAFIP

    Public Sub New()
        Bases.Nuevas()
        Bases.Ejecutar("Articulos", "INSERT INTO articulos (descripcion, desrubro, iva1, neto1, codbarra, stock, cod_art) VALUES ('YERBA 1KG', 'ALMACEN', 21, 121, '7790001', 10, '00001')")
        Bases.Ejecutar("Articulos", "INSERT INTO articulos (descripcion, desrubro, iva1, neto1, codbarra, stock, cod_art) VALUES ('PAN', 'PANADERIA', 10.5, 221, '7790002', 10, '00002')")
        Bases.Ejecutar("Clientes", "INSERT INTO clientes (razon_soc, cuit, tipo_iva, domicilio, ciudad, provincia, cod_client) VALUES ('FERRETERIA SA', '30712345679', 'RESP. INSCRIPTO', 'SAN MARTIN 1', 'ROSARIO', 'SANTA FE', '0001')")
        Bases.Ejecutar("Clientes", "INSERT INTO clientes (razon_soc, cuit, tipo_iva, domicilio, ciudad, provincia, cod_client) VALUES ('JUAN PEREZ', '20123456', 'CONS. FINAL', 'MITRE 2', 'ROSARIO', 'SANTA FE', '0002')")
        AbrirVenta()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not TypeOf x Is Principal).ToList()
            f.Close()
        Next
        afip.Dispose()
    End Sub

    Private Sub AbrirVenta()
        Sistema.My.MyProject.Forms.Principal.Show()
        venta = Sistema.My.MyProject.Forms.VentaAFIP
        venta.MdiParent = Sistema.My.MyProject.Forms.Principal
        venta.Show()
    End Sub

    Private Shared Sub Tecla(formulario As Form, manejador As String, tecla As Keys)
        formulario.GetType().GetMethod(manejador, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(formulario, {Nothing, New KeyEventArgs(tecla)})
    End Sub

    ' A line: the article's code, Enter, the quantity, Enter, the cash price, Enter.
    Private Sub Vender(codigo As String, cantidad As String)
        venta.TextBox18.Text = codigo
        Tecla(venta, "TextBox18_KeyDown", Keys.Enter)
        venta.TextBox3.Text = cantidad
        Tecla(venta, "TextBox3_KeyDown", Keys.Enter)
        Tecla(venta, "TextBox4_KeyDown", Keys.Enter)
    End Sub

    ' "Imprimir" opens the customer panel; the customer's code, Enter.
    Private Sub ElegirCliente(codigo As String)
        venta.btnImprimir.PerformClick()
        venta.TextBox10.Text = codigo
        Tecla(venta, "TextBox10_KeyDown", Keys.Enter)
    End Sub

    ' "Factura": logs in to WSAA and opens CajaDiariaAFIP, which loads AFIP's lists and the next number.
    Private Function Facturar(codigoCliente As String) As CajaDiariaAFIP
        ElegirCliente(codigoCliente)
        venta.btnFactura.PerformClick()
        Return Sistema.My.MyProject.Forms.CajaDiariaAFIP
    End Function

    <Fact>
    Public Sub FacturaAUnResponsableInscriptoObtieneCaeSeGuardaEImprime()
        Vender("1", "2")
        Dim caja = Facturar("0001")
        Assert.Equal({"Factura A", "CUIT", "1"}, {caja.TiposComprobantesCMB.Text, caja.TipoDocCMB.Text, caja.NroCbteTX.Text})

        Dim impreso = ServidorAfip.Impreso(Sub() caja.btnAceptar.PerformClick())

        Dim factura = Bases.Consultar("Facturas", "SELECT nro, cae, tipocomp, total, neto21, iva21, codigoqr FROM remitos").Rows(0)
        Assert.Equal({"1", "Factura A", "242"}, {factura("nro"), factura("tipocomp"), factura("total").ToString()})
        Assert.Matches("^7\d{13}$", factura("cae").ToString())
        Assert.True(File.Exists(factura("codigoqr")))
        Assert.Equal("YERBA 1KG", Bases.Consultar("Facturas", "SELECT descripcion FROM articulos WHERE codigo <> ''").Rows(0)(0))
        Assert.Contains("Factura A (Codigo 01)", impreso)
        Assert.Contains(factura("cae").ToString(), impreso)
    End Sub
End Class
