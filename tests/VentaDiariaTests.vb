' VentaDiaria, its checkouts CajaDiaria and CajaDiaria1, and the dialogs it opens, driven as a user does.
Public Class VentaDiariaTests
    Implements IDisposable

    ''' <summary>
    ''' Shortcut to My.Forms. Each property returns the default instance, which is recreated once
    ''' the old one is disposed.
    ''' </summary>
    Private ReadOnly F As Sistema.My.MyProject.MyForms = Sistema.My.MyProject.Forms
    Private ReadOnly V As Sistema.VentaDiaria

    ' Two articles (21 % and 10,5 %), one customer; the sale screen open as an MDI child of Principal.
    Public Sub New()
        Bases.Nuevas()
        ' Prices include IVA. YERBA's 121 at 21 % is 100 net, and AZUCAR's 110.5 at 10.5 % is also
        ' 100 net. neto2 is the second price. Stock 10 and 5 lets a sale's decrease be checked.
        Bases.Ejecutar("Articulos", "INSERT INTO articulos (descripcion,iva1,neto1,neto2,codbarra,stock,cod_art) VALUES ('YERBA',21,121,130,'7790001',10,'00001'),('AZUCAR',10.5,110.5,120,'7790002',5,'00002')")
        Bases.Ejecutar("Clientes", "INSERT INTO clientes (razon_soc,cuit,tipo_iva,domicilio,ciudad,provincia,cod_client) VALUES ('JUAN PEREZ','20123','MONOTRIBUTO','SAN MARTIN 1','SALTA','SALTA','0001')")
        F.Principal.Show()
        V = F.VentaDiaria
        V.MdiParent = F.Principal
        V.Show()
        ' Lets the events queued by Show run before the test starts typing.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the MDI parent closes its children. The loop then closes dialogs outside it,
        ' over a copy of the open-form list.
        F.Principal.Close()
        For Each formulario As Form In Application.OpenForms.Cast(Of Form)().ToList()
            formulario.Close()
        Next
    End Sub

    ' Code, quantity and Enter on the cash price: one line.
    Private Sub Vender(codigo As String, cantidad As String)
        ' Enter on the code loads the article, Enter on the quantity takes it, and Enter on the
        ' cash price box adds the line.
        Escribir(V.TextBox18, codigo)
        Escribir(V.TextBox3, cantidad)
        Tecla(V.TextBox4, Keys.Enter)
    End Sub

    <Fact>
    Public Sub AlAbrirPreparaUnaVentaNueva()
        ' With no remitos saved the next number is 1. The grid has 9 columns, the search grid
        ' lists both articles and ComboBox1 offers 5 entries.
        Assert.Equal("00000001", V.txtRemito.Text)
        Assert.Equal(9, V.DataGridView2.Columns.Count)
        Assert.Equal(2, V.DataGridView1.Rows.Count)
        Assert.Equal(5, V.ComboBox1.Items.Count)
    End Sub

    <Fact>
    Public Sub ElCodigoCortoSeRellenaYElLargoSeBuscaComoCodigoDeBarras()
        ' A short code is padded to five digits. The cash price (neto1) and a quantity of 1 are
        ' filled in.
        Escribir(V.TextBox18, "2")
        Assert.Equal("00002", V.TextBox18.Text)
        Assert.Equal("AZUCAR", V.TextBox7.Text)
        Assert.Equal("110,50", V.TextBox4.Text)
        Assert.Equal("1", V.TextBox3.Text)
        ' A seven-digit code is searched as a barcode; the box then shows the article's code and
        ' TextBox20 its second price. An unknown code leaves the previous article in place.
        Escribir(V.TextBox18, "7790001")
        Assert.Equal("1", V.TextBox18.Text)
        Assert.Equal("YERBA", V.TextBox7.Text)
        Assert.Equal("130,00", V.TextBox20.Text)
        Escribir(V.TextBox18, "99")
        Assert.Equal("YERBA", V.TextBox7.Text)
    End Sub

    <Fact>
    Public Sub CadaRenglonSeParteEnNetoEIvaYSeSumaPorTasa()
        Vender("1", "2")
        Escribir(V.TextBox18, "2")
        ' Enter on TextBox20 adds AZUCAR at its second price, 120.
        Tecla(V.TextBox20, Keys.Enter)
        Dim r = V.DataGridView2.Rows(0)
        Assert.Equal({"1", "YERBA", "2", "121,00", "242,00"}, {r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value, r.Cells(3).Value, r.Cells(4).Value})
        ' YERBA's line is 2 × 121 = 242: net 100 per unit, 200 in all, and IVA 42.
        Assert.Equal(42.0, r.Cells(5).Value)
        Assert.Equal(100.0, r.Cells(6).Value)
        Assert.Equal(200.0, r.Cells(8).Value)
        Assert.Equal("120,00", V.DataGridView2.Rows(1).Cells(3).Value)
        ' AZUCAR at 120 is 120 / 1.105 ≈ 108,60 net plus 11,40 IVA. Totals: 242 + 120 = 362, IVA
        ' 42 + 11,40 = 53,40, net 200 + 108,60 = 308,60.
        Assert.Equal("362,00", V.lblTotal.Text)
        Assert.Equal("53,40", V.lblIva.Text)
        Assert.Equal("308,60", V.lblNeto.Text)
        Assert.Equal("108,60", V.txtNeto10.Text)
        Assert.Equal("11,40", V.txtIva10.Text)
    End Sub

    <Fact>
    Public Sub LaVentaSeCobraEnCajaDiariaYQuedaGuardada()
        Vender("1", "2")
        Vender("2", "1")
        V.btnVenta.PerformClick()
        ' The cash box is prefilled with the sale total, 2 × 121 + 110,50 = 352,50.
        Assert.Equal("352,50", F.CajaDiaria.txtContado.Text)
        F.CajaDiaria.btnAceptar.PerformClick()
        ' Without a customer the remito is saved as CONSUMIDOR FINAL, type "VentaCdo", user ADMIN.
        Dim remito = Bases.Consultar("Remitos", "SELECT razonsoc, nroletra, total, tipocomp, usuario FROM remitos").Rows(0)
        Assert.Equal({"CONSUMIDOR FINAL", "00000001", "352,5", "VentaCdo", "ADMIN"}, remito.ItemArray.Select(Function(x) x.ToString).ToArray())
        Assert.Equal(2, Bases.Consultar("Remitos", "SELECT * FROM articulos WHERE nroletra = '00000001'").Rows.Count)
        Dim caja = Bases.Consultar("CajaDiaria", "SELECT total, contado, nrocomp, usuario FROM varios").Rows(0)
        Assert.Equal({"352,5", "352,5", "00000001", "ADMIN"}, caja.ItemArray.Select(Function(x) x.ToString).ToArray())
        ' Stock drops by the quantities sold: YERBA 10 − 2 = 8 and AZUCAR 5 − 1 = 4. The history
        ' gets one row per line, and the sale screen closes.
        Assert.Equal({"8", "4"}, Bases.Consultar("Articulos", "SELECT stock FROM articulos ORDER BY codigo").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray())
        Assert.Equal(2, Bases.Consultar("Historial", "SELECT * FROM varios WHERE tipocomp = 'VentaCdo'").Rows.Count)
        Assert.True(V.IsDisposed)
    End Sub

    <Fact>
    Public Sub LaVentaConClienteSeCobraEnCajaDiaria1EImprimeElRemito()
        Vender("1", "2")
        Vender("2", "1")
        V.btnImprimir.PerformClick()
        ' btnImprimir asks for a customer; code 1 fills the name. Aceptar then opens CajaDiaria1
        ' instead of CajaDiaria.
        Escribir(V.TextBox10, "1")
        Assert.Equal("JUAN PEREZ", V.TextBox11.Text)
        V.btnAceptar.PerformClick()
        ' CajaDiaria1's Aceptar prints the remito as it saves, and Impreso captures the printed
        ' text.
        Dim texto = Bases.Impreso(Sub() F.CajaDiaria1.btnAceptar.PerformClick())
        Assert.Contains("Remito Interno (C)", texto)
        Assert.Contains("2 x 121,00 =", texto)
        Assert.Contains("AZUCAR", texto)
        Assert.Contains("TOTAL $ 352,50", texto)
        Assert.Equal("JUAN PEREZ", Bases.Consultar("Remitos", "SELECT razonsoc FROM remitos").Rows(0)(0))
        Assert.Equal("0001", Bases.Consultar("CajaDiaria", "SELECT codcli FROM varios").Rows(0)(0))
        Assert.Equal(2, Bases.Consultar("Historial", "SELECT * FROM varios").Rows.Count)
    End Sub

    <Fact>
    Public Sub EnCajaDiariaUnaComaSolaCuentaCeroYUnPagoBorradoSeEscribeDeNuevo()
        Vender("1", "1")
        V.btnVenta.PerformClick()
        ' The same payment-box check runs against each checkout's boxes and amount label.
        ComaSolaYPagoBorrado(F.CajaDiaria.txtContado, F.CajaDiaria.txtDebito, F.CajaDiaria.txtCheques, F.CajaDiaria.lblImporte)
    End Sub

    <Fact>
    Public Sub EnCajaDiaria1UnaComaSolaCuentaCeroYUnPagoBorradoSeEscribeDeNuevo()
        Vender("1", "1")
        V.btnImprimir.PerformClick()
        Escribir(V.TextBox10, "1")
        V.btnAceptar.PerformClick()
        ComaSolaYPagoBorrado(F.CajaDiaria1.txtContado, F.CajaDiaria1.txtDebito, F.CajaDiaria1.txtCheques, F.CajaDiaria1.lblImporte)
    End Sub

    ' A save that fails: the message tells why, the wait window closes and the checkout stays open.
    <Fact>
    Public Sub SiLaCajaNoSeGuardaCajaDiariaDiceLaCausaYCierraLaEspera()
        Vender("1", "1")
        V.btnVenta.PerformClick()
        ' Renaming the cash book table makes the save fail. The message includes the failing
        ' table's name.
        Bases.Ejecutar("CajaDiaria", "ALTER TABLE varios RENAME TO otra")
        ' Mensajes records and dismisses every box shown during the click. Last is the error.
        Dim mensajes = ServidorAfip.Mensajes(Sub() F.CajaDiaria.btnAceptar.PerformClick())
        Assert.Contains("NO SE PUDO GENERAR LA VENTA DIARIA", mensajes.Last())
        Assert.Contains("varios", mensajes.Last())
        Assert.False(F.esperePlis.Visible)
        Assert.False(F.CajaDiaria.IsDisposed)
        ' The cash book's connection was closed after the error, so Aceptar again saves the payment.
        Bases.Ejecutar("CajaDiaria", "ALTER TABLE otra RENAME TO varios")
        ' With the table restored, a second Aceptar shows no message and saves exactly one row.
        Assert.Empty(ServidorAfip.Mensajes(Sub() F.CajaDiaria.btnAceptar.PerformClick()))
        Assert.Equal(1, Bases.Consultar("CajaDiaria", "SELECT * FROM varios").Rows.Count)
    End Sub

    <Fact>
    Public Sub SiLaCajaNoSeGuardaCajaDiaria1DiceLaCausa()
        Vender("1", "1")
        V.btnImprimir.PerformClick()
        Escribir(V.TextBox10, "1")
        V.btnAceptar.PerformClick()
        ' Same failure in CajaDiaria1: the cause is shown and the checkout stays open.
        Bases.Ejecutar("CajaDiaria", "ALTER TABLE varios RENAME TO otra")
        Dim mensajes = ServidorAfip.Mensajes(Sub() F.CajaDiaria1.btnAceptar.PerformClick())
        Assert.Contains("varios", mensajes.Last())
        Assert.False(F.CajaDiaria1.IsDisposed)
    End Sub

    <Fact>
    Public Sub ElCobroRellenaA50RenglonesYCancelarLosQuita()
        Vender("1", "1")
        V.btnVenta.PerformClick()
        ' The checkout pads the grid to 51 rows. Cancel brings it back to 2, leaves the total at
        ' 121,00 and saves nothing.
        Assert.Equal(51, V.DataGridView2.Rows.Count)
        F.CajaDiaria.btnCancelar.PerformClick()
        Assert.Equal(2, V.DataGridView2.Rows.Count)
        Assert.Equal("121,00", V.lblTotal.Text)
        Assert.Equal(0, Bases.Consultar("Remitos", "SELECT * FROM remitos").Rows.Count)
    End Sub

    <Fact>
    Public Sub UnPagoConComaSeSumaEnElImporte()
        Vender("1", "1")
        V.btnVenta.PerformClick()
        ' Payments with a decimal comma add up: 100,5 + 20 = 120,50.
        F.CajaDiaria.txtContado.Text = "100,5"
        F.CajaDiaria.txtDebito.Text = "20"
        Assert.Equal("120,50", F.CajaDiaria.lblImporte.Text)
    End Sub

    <Fact>
    Public Sub MasChequesAbreLaEntradaDeChequesConElCliente()
        Vender("1", "1")
        V.btnVenta.PerformClick()
        ' Button1 opens ChequesEntrada for the sale's customer, as a child of Principal.
        F.CajaDiaria.Button1.PerformClick()
        Assert.Equal("CONSUMIDOR FINAL", F.ChequesEntrada.lblDescripcion.Text)
        Assert.Same(F.Principal, F.ChequesEntrada.MdiParent)
    End Sub

    <Fact>
    Public Sub BuscaRemitoEncuentraPorNombreYPasaElNumero()
        Bases.Ejecutar("Remitos", "INSERT INTO remitos (razonsoc,cuit,operacion,nroletra,fecha,total) VALUES ('JUAN PEREZ','20123','TOTAL $','00000007','2026-12-01',100),('ANA','1','TOTAL $','00000008','2026-12-02',50)")
        V.btnBuscaRem.PerformClick()
        Dim b = F.buscaRemito
        Assert.Equal(2, b.DataGridView1.Rows.Count)
        b.TextBox1.Text = "JUAN"
        ' The search filters on KeyUp, so the key is released rather than pressed.
        Soltar(b.TextBox1, Keys.Enter)
        Assert.Equal(1, b.DataGridView1.Rows.Count)
        ' Enter on the single match passes its number back to the sale screen.
        Tecla(b.DataGridView1, Keys.Enter)
        Assert.Equal("00000007", V.txtRemito.Text)
    End Sub

    <Fact>
    Public Sub UnRemitoSeTraePorNumeroYSeReimprime()
        Bases.Ejecutar("Remitos", "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,nroletra,fecha,total) VALUES ('0001','JUAN PEREZ','20123','MONOTRIBUTO','00000007','2026-12-01',242)")
        Bases.Ejecutar("Remitos", "INSERT INTO articulos (nroletra,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto) VALUES ('00000007',1,'1','YERBA',2,121,242,42,100,21,200)")
        ' "7" is padded to the remito number and loads its customer, lines and total. The reprint
        ' button then becomes visible.
        Escribir(V.txtRemito, "7")
        Assert.Equal("JUAN PEREZ", V.TextBox11.Text)
        Assert.Equal("YERBA", V.DataGridView2.Rows(0).Cells(1).Value)
        Assert.Equal("242,00", V.lblTotal.Text)
        Assert.True(V.btnReImp.Visible)
        Dim texto = Bases.Impreso(Sub() V.btnReImp.PerformClick())
        ' The reprint shows the number as "0000 - 00000007".
        Assert.Contains("Numero: 0000 - 00000007", texto)
        Assert.Contains("YERBA", texto)
        Assert.Contains("TOTAL $ 242,00", texto)
    End Sub

    <Fact>
    Public Sub ElRedondeoReemplazaElPrecio()
        Escribir(V.TextBox18, "1")
        ' A rounded price replaces the cash price: with quantity 1 the line and the total become
        ' 125.
        Escribir(V.txtRedondo1, "125")
        Tecla(V.TextBox4, Keys.Enter)
        Assert.Equal("125,00", V.lblTotal.Text)
        Escribir(V.TextBox18, "2")
        ' The second rounded price replaces the second price box.
        Escribir(V.txtRedondo2, "115")
        Assert.Equal("115", V.TextBox20.Text)
    End Sub

    <Fact>
    Public Sub ElClienteSeIdentificaPorCodigoOSeAgrega()
        V.btnImprimir.PerformClick()
        Escribir(V.TextBox10, "1")
        ' Customer code 1 fills name, CUIT, address, city and IVA type.
        Assert.Equal({"JUAN PEREZ", "20123", "SAN MARTIN 1", "SALTA", "MONOTRIBUTO"}, {V.TextBox11.Text, V.TextBox12.Text, V.TextBox13.Text, V.TextBox14.Text, V.ComboBox1.Text})
        V.TextBox11.Text = "ANA GOMEZ"
        ' Adding a customer under a new name gives it the next code, 0002.
        V.btnAgregarCliente.PerformClick()
        Assert.Equal("0002", Bases.Consultar("Clientes", "SELECT cod_client FROM clientes WHERE razon_soc = 'ANA GOMEZ'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub BuscaClienteYBuscaArticuloDevuelvenLaEleccion()
        V.btnImprimir.PerformClick()
        ' Button2 opens buscaCliente and Button1 opens buscaArticulo. Enter on their first row
        ' returns the choice, and DoEvents lets the returned values reach the sale screen.
        V.Button2.PerformClick()
        Tecla(F.buscaCliente.DataGridView1, Keys.Enter)
        Application.DoEvents()
        Assert.Equal("0001", V.TextBox10.Text)
        Assert.Equal("JUAN PEREZ", V.TextBox11.Text)
        V.btnCancelar.PerformClick()
        V.Button1.PerformClick()
        Tecla(F.buscaArticulo.DataGridView1, Keys.Enter)
        Application.DoEvents()
        Assert.Equal("00001", V.TextBox18.Text)
        Assert.Equal("YERBA", V.TextBox7.Text)
    End Sub

    <Fact>
    Public Sub LosBotonesDeArticuloAbrenArticulos()
        Escribir(V.TextBox18, "2")
        ' btnPrecio opens Articulos on the loaded article's code, name and barcode.
        V.btnPrecio.PerformClick()
        Assert.Equal({"00002", "AZUCAR", "7790002"}, {F.Articulos.TextBox1.Text, F.Articulos.TextBox2.Text, F.Articulos.TextBox9.Text})
        F.Articulos.Close()
        V.TextBox18.Text = ""
        ' With no code loaded, btnArticulo opens a new article under the next code, 00003, also
        ' used as its barcode.
        V.btnArticulo.PerformClick()
        Assert.Equal("00003", F.Articulos.TextBox1.Text)
        Assert.Equal("00003", F.Articulos.TextBox9.Text)
    End Sub

    <Fact>
    Public Sub EtiquetaAbreEtiquetasConElArticulo()
        Escribir(V.TextBox18, "2")
        ' btnEtiqueta1 passes the article's code and btnEtiqueta2 its barcode. Both fill in the
        ' name.
        V.btnEtiqueta1.PerformClick()
        Assert.Equal("00002", F.Etiquetas.TextBox1.Text)
        Assert.Equal("AZUCAR", F.Etiquetas.TextBox2.Text)
        F.Etiquetas.Close()
        V.btnEtiqueta2.PerformClick()
        Assert.Equal("7790002", F.Etiquetas.TextBox9.Text)
        Assert.Equal("AZUCAR", F.Etiquetas.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub BuscaRemitoSinResultadosNoFallaConEnter()
        V.btnBuscaRem.PerformClick()
        Dim b = F.buscaRemito
        b.TextBox1.Text = "NADIE"
        Soltar(b.TextBox1, Keys.Enter)
        ' Enter on an empty result grid leaves the search open and the remito number unchanged.
        Tecla(b.DataGridView1, Keys.Enter)
        Assert.False(b.IsDisposed)
        Assert.Equal("00000001", V.txtRemito.Text)
    End Sub
End Class
