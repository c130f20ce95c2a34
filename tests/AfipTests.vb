Imports System.IO
Imports System.Reflection
Imports Sistema

' VentaAFIP, CajaDiariaAFIP (invoices) and CajaDiariaAFIP1 (credit notes) as a user drives them, against the
' AFIP stand-in that each test starts.
Public Class AfipTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit constructs this class anew for each test, so every test gets its own ServidorAfip,
    ''' which Dispose releases; the tests below expect numbering to start at 1 with it.
    ''' </summary>
    Private ReadOnly afip As New ServidorAfip()
    Private venta As VentaAFIP

    Public Sub New()
        ' Bases.Nuevas runs first so the inserts land in fresh databases; the two articles (121 at
        ' 21% and 221 at 10.5%) and the two customers, one RESP. INSCRIPTO with a CUIT and one
        ' CONS. FINAL, are what every test sells and bills to.
        Bases.Nuevas()
        Bases.Ejecutar("Articulos", "INSERT INTO articulos (descripcion, desrubro, iva1, neto1, codbarra, stock, cod_art) VALUES ('YERBA 1KG', 'ALMACEN', 21, 121, '7790001', 10, '00001')")
        Bases.Ejecutar("Articulos", "INSERT INTO articulos (descripcion, desrubro, iva1, neto1, codbarra, stock, cod_art) VALUES ('PAN', 'PANADERIA', 10.5, 221, '7790002', 10, '00002')")
        Bases.Ejecutar("Clientes", "INSERT INTO clientes (razon_soc, cuit, tipo_iva, domicilio, ciudad, provincia, cod_client) VALUES ('FERRETERIA SA', '30712345679', 'RESP. INSCRIPTO', 'SAN MARTIN 1', 'ROSARIO', 'SANTA FE', '0001')")
        Bases.Ejecutar("Clientes", "INSERT INTO clientes (razon_soc, cuit, tipo_iva, domicilio, ciudad, provincia, cod_client) VALUES ('JUAN PEREZ', '20123456', 'CONS. FINAL', 'MITRE 2', 'ROSARIO', 'SANTA FE', '0002')")
        AbrirVenta()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing a form reached through My.Forms disposes it, so the next test's My.Forms access
        ' builds a fresh instance instead of carrying this test's state; Principal stays because
        ' AbrirVenta reuses it as MDI parent, and ToList copies the set since closing changes
        ' OpenForms while it is walked.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not TypeOf x Is Principal).ToList()
            f.Close()
        Next
        afip.Dispose()
    End Sub

    Private Sub AbrirVenta()
        ' Principal is shown first because VentaAFIP becomes its MDI child; tests also call this
        ' mid-way to start a second sale after the first one ended.
        Sistema.My.MyProject.Forms.Principal.Show()
        venta = Sistema.My.MyProject.Forms.VentaAFIP
        venta.MdiParent = Sistema.My.MyProject.Forms.Principal
        venta.Show()
    End Sub

    ' A line: the article's code, Enter, the quantity, Enter, the cash price, Enter.
    Private Sub Vender(codigo As String, cantidad As String)
        ' The handlers are driven with Enter in the order a cashier types; the price field's Enter
        ' accepts the price that choosing the article filled in.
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
        ' Two units of article 1 at 121 give the total 242 asserted below; customer 0001 is RESP.
        ' INSCRIPTO, so the box proposes Factura A with CUIT, and number 1 because nothing has
        ' been authorised yet for this point and type.
        Vender("1", "2")
        Dim caja = Facturar("0001")
        Assert.Equal({"Factura A", "CUIT", "1"}, {caja.TiposComprobantesCMB.Text, caja.TipoDocCMB.Text, caja.NroCbteTX.Text})

        ' The text that Bases.Impreso gives for the Aceptar click is searched below for the
        ' voucher name and the CAE.
        Dim impreso = Bases.Impreso(Sub() caja.btnAceptar.PerformClick())

        Dim factura = Bases.Consultar("Facturas", "SELECT nro, cae, tipocomp, total, neto21, iva21, codigoqr FROM remitos").Rows(0)
        Assert.Equal({"1", "Factura A", "242"}, {factura("nro"), factura("tipocomp"), factura("total").ToString()})
        Assert.Matches("^7\d{13}$", factura("cae").ToString())
        Assert.True(File.Exists(factura("codigoqr")))
        ' The saved sale line carries the description of the article sold.
        Assert.Equal("YERBA 1KG", Bases.Consultar("Facturas", "SELECT descripcion FROM articulos WHERE codigo <> ''").Rows(0)(0))
        Assert.Contains("Factura A (Codigo 01)", impreso)
        Assert.Contains(factura("cae").ToString(), impreso)
    End Sub

    <Fact>
    Public Sub UnaFacturaRechazadaMuestraLosErroresYNoSeGuardaNiSeImprime()
        Vender("1", "1")
        Dim caja = Facturar("0001")
        venta.lblTotal.Text = "150"

        Dim mensajes = ServidorAfip.Mensajes(Sub() caja.btnAceptar.PerformClick())

        Assert.Equal("AFIP NO AUTORIZO LA FACTURA", mensajes(0))
        Assert.Contains("(10048)", mensajes(1))
        ' No Facturas database file exists afterwards and the box stays open, so a rejected
        ' invoice writes nothing.
        Assert.False(File.Exists(Bases.Archivo("Facturas")))
        Assert.False(caja.IsDisposed)
    End Sub

    ' The invoice row can't be saved: the sale stops there, and Aceptar again saves it. Its lines can't be saved:
    ' the invoice is still saved, numbered and printed. Each save closes the connection after its error.
    <Fact>
    Public Sub UnErrorAlGuardarLaFacturaDetieneLaVentaYUnoEnSusLineasNo()
        Vender("1", "1")
        Dim caja = Facturar("0001")
        Bases.Ejecutar("Facturas", "ALTER TABLE remitos RENAME TO otra")
        Dim mensajes = ServidorAfip.Mensajes(Sub() caja.btnAceptar.PerformClick())
        Assert.Equal({"NO SE PUDO GENERAR LA FACTURA 'A' ELECTRONICA"}, mensajes)
        Assert.Equal(0, Bases.Consultar("Facturas", "SELECT * FROM articulos").Rows.Count)
        Bases.Ejecutar("Facturas", "ALTER TABLE otra RENAME TO remitos")
        ' With the table back, a second Aceptar on the same box succeeds without any message.
        Assert.Empty(ServidorAfip.Mensajes(Sub() caja.btnAceptar.PerformClick()))

        AbrirVenta()
        Vender("1", "1")
        caja = Facturar("0001")
        ' Now the lines' table is missing: the invoice row is still written as number 3, and
        ' consultas.nro1 advances to 3.
        Bases.Ejecutar("Facturas", "ALTER TABLE articulos RENAME TO otra")
        mensajes = ServidorAfip.Mensajes(Sub() caja.btnAceptar.PerformClick())
        Bases.Ejecutar("Facturas", "ALTER TABLE otra RENAME TO articulos")

        Assert.Equal({"NO SE PUDO GUARDAR LOS ARTICULOS DE LA FACTURA 'A' ELECTRONICA"}, mensajes)
        Assert.Equal({"2", "3"}, Bases.Consultar("Facturas", "SELECT nro FROM remitos ORDER BY id").Rows.Cast(Of DataRow)().Select(Function(r) r("nro")))
        Assert.Equal("3", Bases.Consultar("Facturas", "SELECT nro1 FROM consultas").Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub UnaFacturaDeCincuentaLineasGuardaTodasSusLineas()
        ' Fifty lines of one unit each; all 50 must reach the articulos table of Facturas.
        For i = 1 To 50
            Vender("1", "1")
        Next

        Facturar("0001").btnAceptar.PerformClick()

        Assert.Equal(50, Bases.Consultar("Facturas", "SELECT renglon FROM articulos WHERE codigo <> ''").Rows.Count)
    End Sub

    <Fact>
    Public Sub UnaVentaDeMasDeCienMilConCentavosSumaElTotalAlCentavo()
        ' 1239,67 units at 121 (net 100 + IVA 21) give 123967,00 net, 26033,07 IVA and 150000,07
        ' total; the quantity is typed with a decimal comma, as the assertions expect.
        Vender("1", "1239,67")

        Assert.Equal({"150000,07", "123967,00", "26033,07"}, {venta.lblTotal.Text, venta.lblNeto.Text, venta.lblIva.Text})
    End Sub

    ' The number as buscaFacturas passes it: one that no longer exists loads no lines, one that is not a number
    ' fails without leaving the database open.
    <Fact>
    Public Sub RecuperarUnNumeroInexistenteONoNumericoNoTraeLineasNiTrabaLaBase()
        Vender("1", "1")
        Facturar("0001").btnAceptar.PerformClick()
        AbrirVenta()
        ' Invoice 1 is loaded once; then number 99, which never existed, must leave no YERBA line
        ' in the grid.
        venta.txtRemito.Text = "1"
        Tecla(venta, "txtRemito_KeyDown", Keys.Enter)

        venta.txtRemito.Text = "99"
        Tecla(venta, "txtRemito_KeyDown", Keys.Enter)
        Assert.DoesNotContain("YERBA 1KG", venta.DataGridView2.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(1).Value)))

        venta.txtRemito.Text = "abc"
        ' The non-numeric number throws out of the handler; loading 1 right after and seeing YERBA
        ' again shows the database was left usable.
        Assert.ThrowsAny(Of Exception)(Sub() Tecla(venta, "txtRemito_KeyDown", Keys.Enter))
        venta.txtRemito.Text = "1"
        Tecla(venta, "txtRemito_KeyDown", Keys.Enter)
        Assert.Equal("YERBA 1KG", venta.DataGridView2.Rows(0).Cells(1).Value)
    End Sub

    ' Between the two, LoginClass's tickets are cleared, as when Sistema restarts, while the stand-in keeps running.
    <Fact>
    Public Sub FacturasBAUnConsumidorFinalConNumerosConsecutivos()
        Vender("1", "1")
        Dim caja = Facturar("0002")
        Assert.Equal({"Factura B", "DNI", "1"}, {caja.TiposComprobantesCMB.Text, caja.TipoDocCMB.Text, caja.NroCbteTX.Text})
        caja.btnAceptar.PerformClick()
        GetType(LoginClass).GetField("tickets", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, New Dictionary(Of String, XElement))
        AbrirVenta()
        Vender("1", "1")
        caja = Facturar("0002")

        Dim impreso = Bases.Impreso(Sub() caja.btnAceptar.PerformClick())

        Dim facturas = Bases.Consultar("Facturas", "SELECT nro, cae FROM remitos WHERE tipocomp = 'Factura B' ORDER BY id").Rows.Cast(Of DataRow)()
        Assert.Equal({"1", "2"}, facturas.Select(Function(r) r("nro")))
        Assert.All(facturas, Sub(r) Assert.Matches("^7\d{13}$", r("cae").ToString()))
        Assert.Contains("Factura B (Codigo 06)", impreso)
        Assert.Contains("0006 - 00000002", impreso)
    End Sub

    <Fact>
    Public Sub NotaDeCreditoContraLaFacturaA()
        Vender("1", "1")
        Facturar("0001").btnAceptar.PerformClick()
        AbrirVenta()
        Vender("1", "1")
        ElegirCliente("0001")
        venta.btnNotaCredito.PerformClick()
        ' Customer 0001 makes the note type A; its request must associate invoice A number 1 at
        ' point of sale 4.
        Dim nota = Sistema.My.MyProject.Forms.CajaDiariaAFIP1
        Assert.Equal("Nota de Crédito A", nota.TiposComprobantesCMB.Text)
        nota.txtNumFac.Text = "1"

        Dim impreso = Bases.Impreso(Sub() nota.btnAceptar.PerformClick())

        Dim fila = Bases.Consultar("NotasCredito", "SELECT nro, cae, tipocomp FROM remitos").Rows(0)
        Assert.Equal({"1", "NotaCre A"}, {fila("nro"), fila("tipocomp")})
        Assert.Matches("^7\d{13}$", fila("cae").ToString())
        Assert.Contains("<CbteAsoc><Tipo>1</Tipo><PtoVta>4</PtoVta><Nro>1</Nro></CbteAsoc>", afip.Texto().Replace(" ", "").Replace(vbLf, ""))
        Assert.Contains("Nota Credito A (Codigo 03)", impreso)
    End Sub

    <Fact>
    Public Sub NotaDeCreditoSinNumeroDeFacturaMuestraElError()
        Vender("1", "1")
        ElegirCliente("0001")
        venta.btnNotaCredito.PerformClick()
        Dim nota = Sistema.My.MyProject.Forms.CajaDiariaAFIP1

        Dim mensajes = ServidorAfip.Mensajes(Sub() nota.Button2.PerformClick())

        Assert.Contains("Conversion from string """" to type 'Long' is not valid.", mensajes(0))
        Assert.DoesNotContain("FECAESolicitar", afip.Texto())
    End Sub

    <Fact>
    Public Sub UnaFacturaConTotalesQueNoSumanEsRechazadaConLosErroresDeAfip()
        Vender("1", "1")
        Dim caja = Facturar("0001")
        venta.lblTotal.Text = "150"

        ServidorAfip.Mensajes(Sub() caja.Button2.PerformClick())

        Assert.Contains("Estado: R", caja.Resultado.Text)
        Assert.Contains("(10048)", caja.Resultado.Text)
        Assert.Equal("", caja.Label25.Text)
    End Sub

    <Fact>
    Public Sub RegistrarEnviaUnaLineaDeIvaPorAlicuota()
        Vender("1", "1")
        ' Article 1 (121, 21%) and article 2 (221, 10.5%) must go as two AlicIva entries, ids 5
        ' and 4, with bases 100 and 200 and IVA 21 each, summing to net 300, IVA 42 and total 342.
        Vender("2", "1")
        Dim caja = Facturar("0001")

        caja.Button2.PerformClick()

        Assert.Contains("Estado: A", caja.Resultado.Text)
        Dim pedido = afip.Texto().Replace(" ", "").Replace(vbLf, "")
        Assert.Contains("<AlicIva><Id>5</Id><BaseImp>100</BaseImp><Importe>21</Importe></AlicIva><AlicIva><Id>4</Id><BaseImp>200</BaseImp><Importe>21</Importe></AlicIva>", pedido)
        Assert.Contains("<ImpTotal>342</ImpTotal><ImpTotConc>0</ImpTotConc><ImpNeto>300</ImpNeto><ImpOpEx>0</ImpOpEx><ImpTrib>0</ImpTrib><ImpIVA>42</ImpIVA>", pedido)
    End Sub

    <Fact>
    Public Sub ElCodigoQrLlevaLosDatosDelComprobanteEnBase64()
        Vender("1", "1")
        Dim caja = Facturar("0001")
        ' Button2 authorises so Label25 holds the CAE; Button10 then produces the QR image whose
        ' path ends up in Label33.
        caja.Button2.PerformClick()

        caja.Button10.PerformClick()

        ' The expected payload is rebuilt field by field (today's date, point 4, type 1, number 1,
        ' the sale's total, the customer's CUIT), base64-encoded into AFIP's QR address, drawn at
        ' error level Q with one pixel per module, and compared pixel by pixel with the saved
        ' file.
        Dim datos = "{""Ver"":""1"",""Fecha"":""" & Now.ToString("yyyy-MM-dd") & """,""Cuit"":""20111111112"",""PtoVta"":""4"",""TipoCmp"":""1"",""NroCmp"":""1"",""Importe"":""" & venta.lblTotal.Text &
                    """,""Moneda"":""PES"",""Ctz"":""1"",""TipoDocRec"":""80"",""NroDocRec"":""30712345679"",""TipoCodAut"":""E"",""CodAut"":""" & caja.Label25.Text & """}"
        Dim esperado = New QRCoder.QRCode(New QRCoder.QRCodeGenerator().CreateQrCode("https://www.afip.gob.ar/fe/qr/?p=" & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(datos)), QRCoder.QRCodeGenerator.ECCLevel.Q)).GetGraphic(1)
        Using guardado As New Drawing.Bitmap(caja.Label33.Text)
            Assert.Equal("\\SERVIDOR\AB.Net\codigoqr\qrfa\1.png", caja.Label33.Text)
            Assert.Equal(esperado.Size, guardado.Size)
            For x = 0 To esperado.Width - 1
                For y = 0 To esperado.Height - 1
                    Assert.Equal(esperado.GetPixel(x, y).ToArgb(), guardado.GetPixel(x, y).ToArgb())
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub UltimoTraeElUltimoComprobanteAutorizado()
        Vender("1", "1")
        Facturar("0001").btnAceptar.PerformClick()
        AbrirVenta()
        Vender("1", "1")
        Dim caja = Facturar("0001")

        ' Button3 asks for the last authorised voucher after invoice 1: it must show number 1 and
        ' the same CAE that was saved, and put the padded number into the sale.
        caja.Button3.PerformClick()

        Dim cae = Bases.Consultar("Facturas", "SELECT cae FROM remitos").Rows(0)(0)
        Assert.Equal({"1", cae, "00000001"}, {caja.Label24.Text, caja.Label25.Text, venta.txtRemito.Text})
        Assert.Contains("Total: 121", caja.Resultado.Text)
    End Sub

    <Fact>
    Public Sub CalcularSacaIvaYTotalDelNeto()
        Vender("1", "1")
        Dim caja = Facturar("0001")
        ' A net of 100 at 21% gives IVA 21 and total 121.
        caja.NetoRB.Checked = True
        caja.NetoTX.Text = "100"

        caja.CalcBtn.PerformClick()

        Assert.Equal({"21", "121"}, {caja.ImpIvaTx.Text, caja.TotalTx.Text})
    End Sub

    <Fact>
    Public Sub ElEntornoTestingPideElProximoNumeroAHomologacion()
        Sistema.My.MySettings.Default("WSFETesting") = "http://127.0.0.1:" & afip.Puerto & "/homologacion/service.asmx?WSDL"
        Vender("1", "1")
        Dim caja = Facturar("0001")

        caja.testing_rb.Checked = True
        ' Checking testing and changing the voucher type must query the homologation address for
        ' the next number; nothing is authorised there, so it is 1.
        caja.TiposComprobantesCMB.SelectedIndex = 3

        Assert.Contains("POST /homologacion/service.asmx?WSDL", afip.Texto())
        Assert.Equal("1", caja.NroCbteTX.Text)
    End Sub

    <Fact>
    Public Sub ImprimirDeLaCajaImprimeLaFacturaDeLaVenta()
        Vender("1", "1")
        Dim caja = Facturar("0001")
        ' Authorise, then generate the QR, before Button6 prints; the printout must carry the CAE
        ' just obtained.
        caja.Button2.PerformClick()
        caja.Button10.PerformClick()

        Dim impreso = Bases.Impreso(Sub() caja.Button6.PerformClick())

        Assert.Contains("Factura A (Codigo 01)", impreso)
        Assert.Contains(caja.Label25.Text, impreso)
    End Sub

    <Fact>
    Public Sub BuscaLaFacturaPorNombreLaRecuperaYLaReimprime()
        Vender("1", "1")
        Facturar("0001").btnAceptar.PerformClick()
        AbrirVenta()

        ' Searching "FERRE" finds FERRETERIA SA's invoice; Enter on the grid loads number,
        ' customer and lines back into the sale and makes the reprint button visible.
        venta.btnBuscaRem.PerformClick()
        Dim busqueda = Sistema.My.MyProject.Forms.buscaFacturas
        busqueda.TextBox1.Text = "FERRE"
        Tecla(busqueda, "TextBox1_KeyUp", Keys.Enter)
        Tecla(busqueda, "DataGridView1_KeyDown", Keys.Enter)

        Assert.Equal({"00000001", "FERRETERIA SA", "YERBA 1KG"}, {venta.txtRemito.Text, venta.TextBox11.Text, venta.DataGridView2.Rows(0).Cells(1).Value})
        Assert.True(venta.btnReImp.Visible)
        Dim impreso = Bases.Impreso(Sub() venta.btnReImp.PerformClick())
        Assert.Contains("Factura A (Codigo 01)", impreso)
        Assert.Contains(Bases.Consultar("Facturas", "SELECT cae FROM remitos").Rows(0)(0).ToString(), impreso)
    End Sub

    <Fact>
    Public Sub FormFacturaMuestraLaFacturaDelNumeroGuardado()
        Vender("1", "2")
        Facturar("0001").btnAceptar.PerformClick()
        AbrirVenta()

        ' OnClick is protected, so reflection raises the label's click as a user would, opening
        ' formFactura on the saved number.
        venta.Label8.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(venta.Label8, {EventArgs.Empty})

        Dim grilla = Sistema.My.MyProject.Forms.formFactura.ReportViewer1.Grilla
        Assert.Equal(1, grilla.Rows.Count)
        Assert.Equal({"Factura A", "00000001", "YERBA 1KG", "2"}, {"tipocomp", "nroletra", "descripcion", "cantidad"}.Select(Function(c) grilla.Rows(0).Cells(c).Value.ToString()))
    End Sub

    <Fact>
    Public Sub LasBusquedasDeArticuloYClienteLlenanLaVenta()
        ' Button1 opens the article search, and choosing PAN fills description, price 221,00 and
        ' rate 10,5; Button2, once Imprimir has opened the customer panel, does the same for
        ' customers.
        venta.Button1.PerformClick()
        Dim articulos = Sistema.My.MyProject.Forms.buscaArticulo
        articulos.TextBox1.Text = "PAN"
        Tecla(articulos, "TextBox1_KeyUp", Keys.Enter)
        Tecla(articulos, "DataGridView1_KeyDown", Keys.Enter)
        Assert.Equal({"PAN", "221,00", "10,5"}, {venta.TextBox7.Text, venta.TextBox4.Text, venta.TextBox9.Text})

        venta.btnImprimir.PerformClick()
        venta.Button2.PerformClick()
        Dim clientes = Sistema.My.MyProject.Forms.buscaCliente
        clientes.TextBox1.Text = "PEREZ"
        Tecla(clientes, "TextBox1_KeyUp", Keys.Enter)
        Tecla(clientes, "DataGridView1_KeyDown", Keys.Enter)
        Assert.Equal({"JUAN PEREZ", "20123456", "CONS. FINAL"}, {venta.TextBox11.Text, venta.TextBox12.Text, venta.ComboBox1.Text})
    End Sub

    <Fact>
    Public Sub ElAdministradorAgregaUnArticuloYLaVentaUnCliente()
        ' A code, description and price not in the database: btnArticulo adds article 00003, and
        ' btnAgregarCliente adds customer 0003 with CUIT 0 and CONS. FINAL, both numbered after
        ' the two seeded rows; the customer's code is put into the sale.
        venta.TextBox18.Text = "7790009"
        venta.TextBox7.Text = "AZUCAR"
        venta.TextBox4.Text = "150"
        venta.btnArticulo.PerformClick()
        venta.btnImprimir.PerformClick()
        venta.TextBox11.Text = "NUEVO CLIENTE"
        venta.btnAgregarCliente.PerformClick()

        Assert.Equal({"00003", "7790009", "150"}, Bases.Consultar("Articulos", "SELECT cod_art, codbarra, neto1 FROM articulos WHERE descripcion = 'AZUCAR'").Rows(0).ItemArray.Select(Function(v) v.ToString()))
        Assert.Equal({"0003", "0", "CONS. FINAL"}, Bases.Consultar("Clientes", "SELECT cod_client, cuit, tipo_iva FROM clientes WHERE razon_soc = 'NUEVO CLIENTE'").Rows(0).ItemArray.Select(Function(v) v.ToString()))
        Assert.Equal("0003", venta.TextBox10.Text)
    End Sub

    ' A new sale of one article to the customer, "Nota Credito", and the invoice's number typed.
    Private Function NotaDeCredito(codigoCliente As String, factura As String) As CajaDiariaAFIP1
        AbrirVenta()
        Vender("1", "1")
        ElegirCliente(codigoCliente)
        venta.btnNotaCredito.PerformClick()
        Dim nota = Sistema.My.MyProject.Forms.CajaDiariaAFIP1
        nota.txtNumFac.Text = factura
        Return nota
    End Function

    <Fact>
    Public Sub NotaDeCreditoRechazadaPorAfipNoSeGuarda()
        Dim nota = NotaDeCredito("0001", "1")

        Dim mensajes = ServidorAfip.Mensajes(Sub() nota.btnAceptar.PerformClick())

        Assert.Contains(mensajes, Function(m) m.Contains("(10153)"))
        Assert.False(File.Exists(Bases.Archivo("NotasCredito")))
        Assert.Equal("", venta.txtRemito.Text)
    End Sub

    ' As for an invoice: a note whose header can't be saved stops; one whose lines can't be saved is still numbered
    ' and printed.
    <Fact>
    Public Sub UnErrorAlGuardarLaNotaDetieneLaVentaYUnoEnSusLineasNo()
        Vender("1", "1")
        Facturar("0001").btnAceptar.PerformClick()
        ' Invoice 1 exists, so the note is authorised; with remitos renamed its header fails after
        ' using note number 1, which is why the note saved later is number 2.
        Dim nota = NotaDeCredito("0001", "1")
        Bases.Ejecutar("NotasCredito", "ALTER TABLE remitos RENAME TO remitos_")

        Dim mensajes = ServidorAfip.Mensajes(Sub() nota.btnAceptar.PerformClick())

        Assert.Equal({"NO SE PUDO GENERAR LA NOTA CREDITO 'A' ELECTRONICA"}, mensajes)
        Assert.Equal(0, Bases.Consultar("NotasCredito", "SELECT nroletra FROM articulos").Rows.Count)
        Bases.Ejecutar("NotasCredito", "ALTER TABLE remitos_ RENAME TO remitos; ALTER TABLE articulos RENAME TO articulos_")
        Dim impreso = ""
        ' Impreso runs inside Mensajes, so one click yields both the message list and the
        ' printout.
        mensajes = ServidorAfip.Mensajes(Sub() impreso = Bases.Impreso(Sub() nota.btnAceptar.PerformClick()))
        Bases.Ejecutar("NotasCredito", "ALTER TABLE articulos_ RENAME TO articulos")
        Assert.Equal({"NO SE PUDO GUARDAR LOS ARTICULOS DE LA NOTA CREDITO 'A' ELECTRONICA"}, mensajes)
        Assert.Equal("2", Bases.Consultar("NotasCredito", "SELECT nro FROM remitos").Rows.Cast(Of DataRow)().Single()("nro"))
        Assert.Contains("Nota Credito A (Codigo 03)", impreso)
    End Sub
End Class
