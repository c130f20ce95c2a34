Imports Sistema

' CargaProvee (supplier deliveries) and buscaProveedor, driven as a user does. The confirmation of "Aceptar" is a real
' MsgBox: Contestar answers it from a WinForms timer, which ticks inside the box's own modal loop.
Public Class CargaProveeTests
    Implements IDisposable

    ''' <summary>
    ''' Each My.Forms property returns the form's default instance and builds a new one after the
    ''' old one is disposed, so F.CargaProvee after a close is a fresh screen.
    ''' </summary>
    Private ReadOnly F As Sistema.My.MyProject.MyForms = Sistema.My.MyProject.Forms
    Private C As CargaProvee

    ' Two articles (21 % and 10,5 %) and two suppliers; the screen open as an MDI child of Principal, as an admin.
    Public Sub New()
        Bases.Nuevas()
        Bases.Ejecutar("Articulos", "INSERT INTO articulos (descripcion,iva1,neto1,neto2,codbarra,stock,cod_art) VALUES ('YERBA',21,121,130,'7790001',10,'00001'),('AZUCAR',10.5,110.5,120,'7790002',5,'00002')")
        Bases.Ejecutar("Proveedores", "INSERT INTO clientes (razon_soc,cuit,tipo_iva,domicilio,ciudad,provincia,cod_client) VALUES ('DISTRIBUIDORA NORTE','30111','RESP. INSCRIPTO','BELGRANO 5','SALTA','SALTA','0001'),('MAYORISTA SUR','30222','MONOTRIBUTO','MITRE 9','USHUAIA','TIERRA DEL FUEGO','0002')")
        Abrir("si")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restores Admin from the settings, then closes every open form through a list copy, since
        ' closing a form removes it from OpenForms while the loop runs.
        Sistema.classVariables.Admin = Sistema.My.MySettings.Default.Admin
        For Each formulario As Form In Application.OpenForms.Cast(Of Form)().ToList()
            formulario.Close()
        Next
    End Sub

    Private Sub Abrir(admin As String)
        ' Admin is set before Show because the reopened screen with an empty value hides Button5
        ' and Button6, so the flag counts when the screen opens.
        Sistema.classVariables.Admin = admin
        F.Principal.Show()
        C = F.CargaProvee
        C.MdiParent = F.Principal
        C.Show()
        Application.DoEvents()
    End Sub

    ' Code, Enter, quantity, Enter, price P1 (or P2), Enter: one line.
    Private Sub Cargar(codigo As String, cantidad As String, precio As String, Optional p2 As Boolean = False)
        Escribir(C.TextBox18, codigo)
        Escribir(C.TextBox3, cantidad)
        If p2 Then Escribir(C.TextBox20, precio) Else Escribir(C.TextBox4, precio)
    End Sub

    ' "Guardar", the supplier's code, Enter, then "Aceptar" answered Yes.
    Private Sub Aceptar(codigoProveedor As String)
        C.btnVenta.PerformClick()
        Escribir(C.TextBox10, codigoProveedor)
        ' The answer is queued before the click, since PerformClick returns only once the modal
        ' confirmation is closed.
        Contestar("Cargar Factura Proveedor", DialogResult.Yes)
        C.btnFactura.PerformClick()
    End Sub

    Private Function Renglon(i As Integer) As String()
        ' Returns the first five cells of row i as strings: code, description, quantity, price and
        ' line amount.
        Return Enumerable.Range(0, 5).Select(Function(k) CStr(C.DataGridView2.Rows(i).Cells(k).Value)).ToArray()
    End Function

    <Fact>
    Public Sub AlAbrirProponeElNumeroSiguienteYSoloElAdminVeMasPrecioYMasArticulo()
        Assert.Equal("00000001", C.txtRemito.Text)
        Assert.True(C.Button5.Visible And C.Button6.Visible)
        C.Close()
        ' With a load stored under id 41, the reopened screen proposes 00000042, and without admin
        ' neither button shows.
        Bases.Ejecutar("FacturasPro", "INSERT INTO remitos (id, nroletra) VALUES (41, '00000041')")
        Abrir("")
        Assert.Equal("00000042", C.txtRemito.Text)
        Assert.False(C.Button5.Visible Or C.Button6.Visible)
    End Sub

    <Fact>
    Public Sub IdentificaElArticuloPorCodigoPorCodigoDeBarrasYConBuscaArticulo()
        Escribir(C.TextBox18, "2")
        ' Code 2 is padded to 00002, TextBox2 gets the internal code, prices show two decimals and
        ' the quantity starts at 1.
        Assert.Equal({"00002", "2", "AZUCAR", "110,50", "120,00", "10,5", "1"}, {C.TextBox18.Text, C.TextBox2.Text, C.TextBox7.Text, C.TextBox4.Text, C.TextBox20.Text, C.TextBox9.Text, C.TextBox3.Text})
        Escribir(C.TextBox18, "7790001")
        Assert.Equal({"1", "YERBA", "121,00"}, {C.TextBox2.Text, C.TextBox7.Text, C.TextBox4.Text})

        ' Escape opens buscaArticulo; filtering by AZU and pressing Enter on its grid send AZUCAR
        ' back here.
        Tecla(C.TextBox18, Keys.Escape)
        Dim busca = F.buscaArticulo
        busca.TextBox1.Text = "AZU"
        Soltar(busca.TextBox1, Keys.Enter)
        Tecla(busca.DataGridView1, Keys.Enter)
        Assert.Equal({"00002", "AZUCAR"}, {C.TextBox18.Text, C.TextBox7.Text})
    End Sub

    <Fact>
    Public Sub AgregaRenglonesAPrecio1YAPrecio2ConSuNetoEIva()
        Cargar("1", "2", "121")
        Cargar("2", "3", "120", p2:=True)
        Assert.Equal({"1", "YERBA", "2", "121", "242,00"}, Renglon(0))
        Assert.Equal({"2", "AZUCAR", "3", "120", "360,00"}, Renglon(1))
        ' Cells 5 to 8 of the YERBA line split 2 × 121 = 242 at 21 %: 242 / 1,21 = 200 net and 42
        ' VAT, or 100 net and 21 VAT per unit. The total is 242 + 360 = 602.
        Assert.Equal({42.0, 100.0, 21.0, 200.0}, Enumerable.Range(5, 4).Select(Function(k) CDbl(C.DataGridView2.Rows(0).Cells(k).Value)))
        Assert.Equal("602,00", C.lblTotal.Text)
    End Sub

    <Fact>
    Public Sub MasPrecioActualizaLosPreciosDelArticuloPorSuCodigoDeBarras()
        Escribir(C.TextBox18, "7790001")
        ' The prices are typed straight into the boxes; Button5 writes them, plus today's date in
        ' fechaact, to the article with that barcode.
        C.TextBox4.Text = "150"
        C.TextBox20.Text = "160,5"
        C.Button5.PerformClick()
        Dim a = Bases.Consultar("Articulos", "SELECT neto1, neto2, fechaact FROM articulos WHERE cod_art = '00001'").Rows(0)
        Assert.Equal({150.0, 160.5}, {CDbl(a("neto1")), CDbl(a("neto2"))})
        Assert.Equal(Date.Now.ToString("dd/MM/yyyy"), a("fechaact"))
    End Sub

    <Fact>
    Public Sub MasArticuloCreaElArticuloConElCodigoSiguiente()
        C.TextBox18.Text = "7790009"
        C.TextBox7.Text = "fideos"
        C.TextBox6.Text = "4"
        C.TextBox4.Text = "95"
        C.Button6.PerformClick()
        ' The new article gets codigo 3, a cod_art padded to 00003 and an uppercased description;
        ' DataGridView1 then lists three articles.
        Dim a = Bases.Consultar("Articulos", "SELECT cod_art, codbarra, descripcion, stock, neto1 FROM articulos WHERE codigo = 3").Rows(0)
        Assert.Equal({"00003", "7790009", "FIDEOS", "4", "95"}, a.ItemArray.Select(Function(v) v.ToString()))
        Assert.Equal(3, C.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub GuardarAbreElPanelDelProveedorYCancelarLoCierra()
        Cargar("1", "1", "121")
        C.btnVenta.PerformClick()
        Assert.True(C.GroupBox2.Visible)
        ' Guardar leaves 51 rows in the line grid; Cancelar must bring it back to 2, the loaded
        ' line plus one.
        Assert.Equal(51, C.DataGridView2.Rows.Count)
        C.btnCancelar.PerformClick()
        Assert.False(C.GroupBox2.Visible)
        Assert.Equal(2, C.DataGridView2.Rows.Count)
    End Sub

    <Fact>
    Public Sub IdentificaAlProveedorPorCodigoYConBuscaProveedor()
        C.btnVenta.PerformClick()
        Escribir(C.TextBox10, "1")
        ' Code 1 is padded to 0001 and the supplier's details fill the panel.
        Assert.Equal({"0001", "DISTRIBUIDORA NORTE", "30111", "RESP. INSCRIPTO", "BELGRANO 5", "SALTA", "SALTA"}, {C.TextBox10.Text, C.TextBox11.Text, C.TextBox12.Text, C.ComboBox1.Text, C.TextBox13.Text, C.TextBox14.Text, C.TextBox15.Text})

        C.Button2.PerformClick()
        Dim busca = F.buscaProveedor
        ' The search lists both suppliers, SUR narrows it to one, and Enter copies that one and
        ' disposes the search.
        Assert.Equal(2, busca.DataGridView1.Rows.Count)
        busca.TextBox1.Text = "SUR"
        Soltar(busca.TextBox1, Keys.Enter)
        Assert.Equal(1, busca.DataGridView1.Rows.Count)
        Tecla(busca.DataGridView1, Keys.Enter)
        Assert.Equal({"0002", "MAYORISTA SUR", "MONOTRIBUTO", "USHUAIA"}, {C.TextBox10.Text, C.TextBox11.Text, C.ComboBox1.Text, C.TextBox14.Text})
        Assert.True(busca.IsDisposed)
    End Sub

    <Fact>
    Public Sub MasProveeAgregaElProveedorConElCodigoSiguiente()
        C.btnVenta.PerformClick()
        C.TextBox11.Text = "ACEITERA OESTE"
        C.TextBox12.Text = "30333"
        C.btnAgregarCliente.PerformClick()
        Dim p = Bases.Consultar("Proveedores", "SELECT cod_client, razon_soc, cuit, tipo_iva, domicilio, ciudad, provincia FROM clientes WHERE codigo = 3").Rows(0)
        ' Given only a name and CUIT, the new supplier gets code 0003, VAT type CONS. FINAL and a
        ' dash in the other fields, and 0003 goes back into TextBox10.
        Assert.Equal({"0003", "ACEITERA OESTE", "30333", "CONS. FINAL", "-", "-", "-"}, p.ItemArray.Select(Function(v) v.ToString()))
        Assert.Equal("0003", C.TextBox10.Text)
    End Sub

    <Fact>
    Public Sub AceptarSumaElStockFijaLosPreciosYGuardaLaCargaYElHistorial()
        ' Usuario is restored before the asserts, so a failing assert does not leave the test's
        ' user set for later tests.
        Sistema.classVariables.Usuario = "ANA"
        Cargar("1", "2", "125")
        Cargar("2", "3", "118,5")
        Aceptar("2")
        Sistema.classVariables.Usuario = Sistema.My.MySettings.Default.Usuario
        Assert.True(C.IsDisposed)
        Dim a = Bases.Consultar("Articulos", "SELECT stock, costo, neto1, neto2 FROM articulos ORDER BY codigo")
        ' Stock grows by each quantity (10 + 2 = 12 and 5 + 3 = 8), and costo, neto1 and neto2
        ' take the line's price.
        Assert.Equal({12.0, 125.0, 125.0, 125.0}, a.Rows(0).ItemArray.Select(Function(v) CDbl(v)))
        Assert.Equal({8.0, 118.5, 118.5, 118.5}, a.Rows(1).ItemArray.Select(Function(v) CDbl(v)))
        Dim r = Bases.Consultar("FacturasPro", "SELECT codcli, razonsoc, cuidad, tipocomp, nroletra, total, usuario FROM remitos").Rows(0)
        ' The total is 2 × 125 + 3 × 118,5 = 605,5, converted with the current culture so the
        ' decimal shows as a comma.
        Assert.Equal({"0002", "MAYORISTA SUR", "USHUAIA", "CargaProv", "00000001", "605,5", "ANA"}, r.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.CurrentCulture)))
        Assert.Equal(2, Bases.Consultar("FacturasPro", "SELECT * FROM articulos WHERE nroletra = '00000001' AND tipocomp = 'CargaProv'").Rows.Count)
        ' History gets one row per line, typed CargaPro, while the stored load and its lines use
        ' CargaProv.
        Dim h = Bases.Consultar("Historial", "SELECT articulo, descripcion, cantidad, tipocomp, descli FROM varios ORDER BY id")
        Assert.Equal({"1", "YERBA", "2", "CargaPro", "CARGA PROV"}, h.Rows(0).ItemArray.Select(Function(v) v.ToString()))
        Assert.Equal(2, h.Rows.Count)
    End Sub

    <Fact>
    Public Sub UnaCantidadOUnPrecioVacioCuentaCeroYElTotalConservaLosCentavos()
        Escribir(C.TextBox18, "1")
        ' A lone comma as quantity, plus emptied VAT and P2 boxes, gives a line amount of 0,00.
        Escribir(C.TextBox3, ",")
        C.TextBox9.Text = ""
        Escribir(C.TextBox20, "")
        Assert.Equal("0,00", C.DataGridView2.Rows(0).Cells(4).Value)
        ' The zero line adds nothing, so the total must keep all the cents.
        Cargar("2", "1", "999999,99")
        Assert.Equal("999999,99", C.lblTotal.Text)
    End Sub

    ' The failing step's message box is titled as the program, as Principal is, so Principal's title is cleared first.
    <Fact>
    Public Sub SiFallaElStockOLaCabeceraNoSeGuardaLoDemasYLaCargaQuedaEnPantalla()
        F.Principal.Text = ""
        Cargar("1", "2", "125")
        ' Renaming articulos makes the stock step fail; the OK for the error box and Aceptar's Yes
        ' are both queued before the click.
        Bases.Ejecutar("Articulos", "ALTER TABLE articulos RENAME TO otra")
        Contestar("Sistema", DialogResult.OK)
        Aceptar("1")
        Assert.False(C.IsDisposed)
        Assert.Equal(0, Bases.Consultar("FacturasPro", "SELECT * FROM remitos").Rows.Count)

        Bases.Ejecutar("Articulos", "ALTER TABLE otra RENAME TO articulos")
        ' Now remitos is renamed so the header fails; the supplier from the first attempt is still
        ' in the panel, so only btnFactura is clicked again.
        Bases.Ejecutar("FacturasPro", "ALTER TABLE remitos RENAME TO otra")
        Contestar("Sistema", DialogResult.OK)
        Contestar("Cargar Factura Proveedor", DialogResult.Yes)
        C.btnFactura.PerformClick()
        Assert.False(C.IsDisposed)
        ' No lines are stored, and the DELETE reporting 0 rows shows that no history was written.
        Assert.Equal(0, Bases.Consultar("FacturasPro", "SELECT * FROM articulos").Rows.Count)
        Assert.Equal(0, Bases.Ejecutar("Historial", "DELETE FROM varios"))
    End Sub

    <Fact>
    Public Sub CadaRenglonSumaSuCantidadAlStockYDejaSuPrecio()
        Cargar("1", "2", "125")
        ' The same article loaded twice adds both quantities (10 + 2 + 5 = 17), and the later 130,
        ' entered as P2, ends as both neto1 and neto2.
        Cargar("1", "5", "130", p2:=True)
        Aceptar("1")
        Dim a = Bases.Consultar("Articulos", "SELECT stock, neto1, neto2 FROM articulos WHERE codigo = 1").Rows(0)
        Assert.Equal({17.0, 130.0, 130.0}, a.ItemArray.Select(Function(v) CDbl(v)))
    End Sub

    <Fact>
    Public Sub RespondiendoNoNoGuardaNada()
        Cargar("1", "2", "125")
        C.btnVenta.PerformClick()
        ' Answering No leaves the screen open, the stock at the seeded 10 and no load stored.
        Contestar("Cargar Factura Proveedor", DialogResult.No)
        C.btnFactura.PerformClick()
        Assert.False(C.IsDisposed)
        Assert.Equal(10.0, CDbl(Bases.Consultar("Articulos", "SELECT stock FROM articulos WHERE codigo = 1").Rows(0)(0)))
        Assert.Equal(0, Bases.Consultar("FacturasPro", "SELECT * FROM remitos").Rows.Count)
    End Sub

    ' The load is stored by the screen itself, from a supplier added with "+Provee", then recalled by its number in a
    ' new screen; "Re-Imprimir" prints it.
    <Fact>
    Public Sub UnaCargaGuardadaSeRecuperaPorSuNumeroYSeReimprime()
        Cargar("1", "2", "125")
        Cargar("2", "3", "118,5")
        C.btnVenta.PerformClick()
        C.TextBox11.Text = "ACEITERA OESTE"
        C.TextBox14.Text = "CORDOBA"
        C.btnAgregarCliente.PerformClick()
        Tecla(C.TextBox10, Keys.Enter)
        Contestar("Cargar Factura Proveedor", DialogResult.Yes)
        C.btnFactura.PerformClick()

        ' A fresh default instance proposes 00000002, one past the load just stored.
        Abrir("si")
        Assert.Equal("00000002", C.txtRemito.Text)
        ' Typing 1 recalls load 00000001; recalled lines show quantity and price with two
        ' decimals, unlike freshly loaded ones.
        Escribir(C.txtRemito, "1")
        Assert.Equal({"00000001", "0003", "ACEITERA OESTE", "CORDOBA", "605,50"}, {C.txtRemito.Text, C.TextBox10.Text, C.TextBox11.Text, C.TextBox14.Text, C.lblTotal.Text})
        Assert.Equal({"1", "YERBA", "2,00", "125,00", "250,00"}, Renglon(0))
        Assert.Equal({"2", "AZUCAR", "3,00", "118,50", "355,50"}, Renglon(1))
        Assert.True(C.btnReImp.Visible)

        Dim impreso = Bases.Impreso(Sub() C.btnReImp.PerformClick())
        Assert.Contains("Numero: 00000001", impreso)
        Assert.Contains("ACEITERA OESTE", impreso)
        Assert.Contains("2,00 x 125,00 =", impreso)
        Assert.Contains("AZUCAR", impreso)
        Assert.Contains("TOTAL $ 605,50", impreso)
    End Sub

    <Fact>
    Public Sub UnNumeroQueNoExisteCierraElPanelYBorraElNumero()
        C.btnVenta.PerformClick()
        ' An unknown 7 clears the box and hides the panel that Guardar opened; 7a is cleared too,
        ' and an empty box brings back 00000001.
        Escribir(C.txtRemito, "7")
        Assert.Equal({"", "False"}, {C.txtRemito.Text, C.GroupBox2.Visible.ToString})
        Escribir(C.txtRemito, "7a")
        Assert.Equal("", C.txtRemito.Text)
        Escribir(C.txtRemito, "")
        Assert.Equal("00000001", C.txtRemito.Text)
    End Sub

    <Fact>
    Public Sub BusYEscapeEnElNumeroAbrenBuscaRemito()
        C.btnBuscaRem.PerformClick()
        Assert.True(F.buscaRemito.Visible)
        F.buscaRemito.Close()
        ' Escape in the number box opens buscaRemito as btnBuscaRem does, after the first one was
        ' closed.
        Tecla(C.txtRemito, Keys.Escape)
        Assert.True(F.buscaRemito.Visible)
    End Sub
End Class
