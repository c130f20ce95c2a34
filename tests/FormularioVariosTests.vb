Imports System.Reflection
Imports Sistema

' FormularioVarios as a user drives it, on a Varios.db holding voucher 12 of customer 0007 with three items. The
' messages are real MsgBox dialogs: Contestar answers the one with the given title from a WinForms timer, which runs
' inside the dialog's own modal loop.
Public Class FormularioVariosTests
    Implements IDisposable

    ''' <summary>
    ''' The one FormularioVarios screen every test drives. It is the My.Forms default instance, so
    ''' Dispose has to close it; the next test then gets a new one that loads from that test's
    ''' databases.
    ''' </summary>
    Private ReadOnly pantalla As FormularioVarios

    ''' <summary>
    ''' The order matters. The databases are recreated and seeded before the screen is shown, so
    ''' whatever it reads on load already sees voucher 12 and customer 0007. Principal is shown
    ''' first because the screen becomes its MDI child. The 250.5 balance is the "250,5" the first
    ''' test expects.
    ''' </summary>
    Public Sub New()
        Bases.Nuevas()
        Comprobante(12, 3)
        Bases.Ejecutar("Clientes", "INSERT INTO clientes (razon_soc, cod_client, saldo) VALUES ('PEREZ JUAN', '0007', 250.5)")
        Sistema.My.MyProject.Forms.Principal.Show()
        pantalla = Sistema.My.MyProject.Forms.FormularioVarios
        pantalla.MdiParent = Sistema.My.MyProject.Forms.Principal
        pantalla.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes every open form except Principal, including search and quote forms a test left
        ' open. ToList takes a copy first because closing a form removes it from
        ' Application.OpenForms during the loop.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x IsNot Principal).ToList()
            f.Close()
        Next
    End Sub

    ' Voucher id (nro_let padded to 8) with items 0 to items - 1: article "A<n>", quantity n + 1, unit price 10.
    Private Shared Sub Comprobante(id As Integer, items As Integer)
        ' The header total is fixed at 60, which is 10 + 20 + 30 for three items. Vouchers seeded
        ' with another item count keep 60 unless a test updates the total.
        Bases.Ejecutar("Varios", "INSERT INTO varios (id, nro_let, fecha, razonsoc, codcli, cuit, domicilio, tipoiva, tipocomp, total) VALUES (?, ?, ?, 'PEREZ JUAN', '0007', '20111111112', 'SAN MARTIN 10', 'CONS. FINAL', 'CtaCte', 60)", id, id.ToString("00000000"), New Date(2026, 12, 1))
        ' With items = 3 this writes n = 0, 1, 2: articles "A0" to "A2", quantities 1, 2, 3 and
        ' line totals 10, 20, 30. The column names take the index through String.Format.
        For n = 0 To items - 1
            Bases.Ejecutar("Varios", String.Format("UPDATE varios SET articulo{0} = ?, descripcion{0} = ?, cantidad{0} = ?, unitario{0} = 10, total{0} = ? WHERE id = ?", n), "A" & n, "ITEM " & n, n + 1, 10 * (n + 1), id)
        Next
    End Sub

    Private Shared Sub Tecla(formulario As Form, manejador As String, tecla As Keys)
        ' Finds the private handler by name and invokes it with a Nothing sender. An exception
        ' thrown inside the handler comes out wrapped in TargetInvocationException, which the last
        ' test relies on.
        formulario.GetType().GetMethod(manejador, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(formulario, {Nothing, New KeyEventArgs(tecla)})
        ' The message loop runs between two keys, as it does for a user.
        Application.DoEvents()
    End Sub

    Private Sub Cargar(numero As String)
        ' Typing the number and pressing Enter in TextBox8 is how the screen loads a voucher.
        pantalla.TextBox8.Text = numero
        Tecla(pantalla, "TextBox8_KeyDown", Keys.Enter)
    End Sub

    Private Shared Function Leer(sql As String) As DataRow
        ' Returns the first row only, so the query must return at least one.
        Return Bases.Consultar("Varios", sql).Rows(0)
    End Function

    Private Function Renglones() As String()
        ' Each grid row becomes its cell values joined with "|", for example "A0|ITEM 0|1|10|10":
        ' article, description, quantity, unit price and line total.
        Return pantalla.DataGridView2.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))).ToArray()
    End Function

    ' The quote form opened by the last click, and the rows its report shows.
    Private Shared Function Presupuesto() As DataGridView
        ' The default formPresupuesto instance. Checking its MdiParent proves the click opened it
        ' inside Principal. Grilla holds the rows its viewer shows.
        Dim f = Sistema.My.MyProject.Forms.formPresupuesto
        Assert.Same(Sistema.My.MyProject.Forms.Principal, f.MdiParent)
        Return f.ReportViewer1.Grilla
    End Function

    <Fact>
    Public Sub CargaElComprobantePorNumeroConSusRenglonesYElSaldoDelCliente()
        Cargar("12")
        Assert.Equal({"A0|ITEM 0|1|10|10", "A1|ITEM 1|2|10|20", "A2|ITEM 2|3|10|30"}, Renglones())
        ' Amounts come back with a decimal comma, so the seeded 250.5 reads "250,5". The date
        ' field shows the seeded date as day/month/year.
        Assert.Equal({"00000012", "0007", "PEREZ JUAN", "SAN MARTIN 10", "CONS. FINAL", "01/12/2026", "60", "250,5"},
                     {pantalla.TextBox8.Text, pantalla.TextBox10.Text, pantalla.TextBox11.Text, pantalla.TextBox13.Text, pantalla.ComboBox1.Text, pantalla.TextBox1.Text, pantalla.Label7.Text, pantalla.TextBox17.Text})
        Assert.Equal("CtaCte  -  ", pantalla.Label16.Text)
        Assert.True(pantalla.GroupBox2.Visible)
    End Sub

    <Fact>
    Public Sub EnterSinNumeroProponeElSiguiente()
        ' An empty number proposes the highest id plus one: 12 + 1 padded to 8 digits gives
        ' "00000013", the same arithmetic OleDbTests checks for MAX(ID).
        Cargar("")
        Assert.Equal("00000013", pantalla.TextBox8.Text)
    End Sub

    <Fact>
    Public Sub BuscaPorRazonSocialYCargaElComprobanteElegido()
        Comprobante(15, 1)
        ' A second voucher with a different name and a total of 10, so the name search has exactly
        ' one match.
        Bases.Ejecutar("Varios", "UPDATE varios SET razonsoc = 'GOMEZ ANA', total = 10 WHERE id = 15")
        Cargar("12")
        ' Escape in the number box opens the search form, which first lists both vouchers.
        Tecla(pantalla, "TextBox8_KeyDown", Keys.Escape)
        Dim busqueda = Sistema.My.MyProject.Forms.buscaFormularioVarios
        Assert.Equal(2, busqueda.DataGridView1.Rows.Count)
        busqueda.TextBox1.Text = "GOM"
        Tecla(busqueda, "TextBox1_KeyDown", Keys.Enter)
        Assert.Equal(1, busqueda.DataGridView1.Rows.Count)
        ' Enter on the remaining row closes the search and loads voucher 15 in place of 12, so the
        ' grid holds only its single item.
        Tecla(busqueda, "DataGridView1_KeyDown", Keys.Enter)
        Assert.True(busqueda.IsDisposed)
        Assert.Equal({"00000015", "GOMEZ ANA", "10"}, {pantalla.TextBox8.Text, pantalla.TextBox11.Text, pantalla.Label7.Text})
        Assert.Equal({"A0|ITEM 0|1|10|10"}, Renglones())
    End Sub

    <Fact>
    Public Sub GeneraElPresupuestoTrasConfirmarYLoMuestra()
        Cargar("12")
        pantalla.TextBox13.Text = "BELGRANO 5"
        ' This must be armed before the click. PerformClick blocks inside the modal MsgBox until
        ' the timer answers it.
        Contestar("Presupuesto", DialogResult.Yes)
        pantalla.btnPresupuesto.PerformClick()
        ' Answering Yes saves the voucher as "Presup" with the edited address and puts its number
        ' in consultas.nro1 for the report. The screen then closes.
        Dim fila = Leer("SELECT tipocomp, domicilio FROM varios WHERE id = 12")
        Assert.Equal({"Presup", "BELGRANO 5"}, {fila(0), fila(1)})
        Assert.Equal("00000012", Leer("SELECT nro1 FROM consultas")(0))
        Dim grilla = Presupuesto()
        Assert.Equal(1, grilla.Rows.Count)
        Assert.Equal({"00000012", "PEREZ JUAN", "ITEM 2", "60"}, {grilla.Rows(0).Cells("nro_let").Value, grilla.Rows(0).Cells("razonsoc").Value, grilla.Rows(0).Cells("descripcion2").Value, grilla.Rows(0).Cells("total").Value})
        Assert.True(pantalla.IsDisposed)
    End Sub

    <Fact>
    Public Sub ReabreElPresupuestoDelNumeroSinGuardarlo()
        Comprobante(15, 1)
        Cargar("15")
        ' Button4 puts the loaded number in consultas and opens the quote, but the voucher's own
        ' tipocomp stays "CtaCte".
        pantalla.Button4.PerformClick()
        Assert.Equal("00000015", Leer("SELECT nro1 FROM consultas")(0))
        Assert.Equal("ITEM 0", Presupuesto().Rows(0).Cells("descripcion0").Value)
        Assert.Equal("CtaCte", Leer("SELECT tipocomp FROM varios WHERE id = 15")(0))
    End Sub

    <Fact>
    Public Sub GuardaElComprobanteComoCuentaCorriente()
        ' Starting from "Presup" lets the assertion show that the save wrote tipocomp back to
        ' "CtaCte".
        Bases.Ejecutar("Varios", "UPDATE varios SET tipocomp = 'Presup' WHERE id = 12")
        Cargar("12")
        pantalla.TextBox11.Text = "PEREZ JUAN CARLOS"
        Contestar("INFO", DialogResult.OK)
        pantalla.btnCtaCte.PerformClick()
        Dim fila = Leer("SELECT tipocomp, razonsoc, fecha, descripcion2, total2, articulo3 FROM varios WHERE id = 12")
        ' total2 is 3 × 10 = 30. articulo3 stays DBNull because only items 0 to 2 exist.
        Assert.Equal({"CtaCte", "PEREZ JUAN CARLOS", New Date(2026, 12, 1), "ITEM 2", 30.0, DBNull.Value}, fila.ItemArray)
    End Sub

    <Fact>
    Public Sub LosDiezRenglonesSeGuardanYSeVuelvenALeer()
        ' Ten items, saved and then reloaded, must give back exactly the same ten grid rows.
        Comprobante(20, 10)
        Cargar("20")
        Dim antes = Renglones()
        Assert.Equal(10, antes.Length)
        Contestar("INFO", DialogResult.OK)
        pantalla.btnCtaCte.PerformClick()
        Assert.Equal("CtaCte", Leer("SELECT tipocomp FROM varios WHERE id = 20")(0))
        Cargar("20")
        Assert.Equal(antes, Renglones())
    End Sub

    <Fact>
    Public Sub MarcaElComprobantePagado()
        Cargar("12")
        pantalla.btnPagar.PerformClick()
        ' fechap takes the voucher's date, while horap takes the current moment, so only its date
        ' part is compared with today.
        Dim fila = Leer("SELECT estado, fechap, horap FROM varios WHERE id = 12")
        Assert.Equal({"pagado", New Date(2026, 12, 1)}, {fila(0), fila(1)})
        Assert.Equal(Date.Today, CDate(fila(2)).Date)
    End Sub

    <Fact>
    Public Sub GuardaElSaldoEnElCliente()
        Cargar("12")
        ' A balance typed with a thousands dot and a decimal comma, "1.500,75", is stored as
        ' 1500.75.
        pantalla.TextBox17.Text = "1.500,75"
        pantalla.btnCtaCteSIN.PerformClick()
        Assert.Equal(1500.75, Bases.Consultar("Clientes", "SELECT saldo FROM clientes WHERE cod_client = '0007'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub UnNumeroNoNumericoEsUnErrorSinAtraparYNoCargaNada()
        ' "ABC" fails the handler's number conversion with InvalidCastException, wrapped by
        ' reflection. Nothing loads, so the grid stays empty and GroupBox2 stays hidden.
        Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() Cargar("ABC"))
        Assert.IsType(Of InvalidCastException)(ex.InnerException)
        Assert.Empty(Renglones())
        Assert.False(pantalla.GroupBox2.Visible)
    End Sub
End Class
