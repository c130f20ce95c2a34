' Runs the counter-sale screen: a barcode or code typed in the entry box is matched against the
' article grid loaded at start, the found prices, rate and stock fill the line boxes, and Enter on
' a price box appends a line to DataGridView2 with its total, VAT, net, rate and net total. The
' line arithmetic passes through form fields, so MultiplicarArt or MultiplicarArt1 must set
' quantity and price before AgregarArt or AgregarArt1 splits out the VAT, and the entry boxes are
' cleared only after the line is added. The total labels are recomputed from grid columns by index
' whenever lines change. The public save methods (remito header and lines, cash entry, stock,
' history) read grid rows 0 to 49 by index, so SumarRenglones must pad the grid first, which both
' the cash and the printed checkout buttons do. Entering a remito number reloads its customer and
' lines for a reprint.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class VentaDiaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each connection is a form field opened just before its command and closed right after, so
    ''' none stays open between events; opening one that is already open would throw, which is why
    ''' each method closes it before returning.
    ''' </summary>
    Dim conexart As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    ''' <summary>
    ''' Remitos.mdb holds both the remito headers (remitos) and their lines (a table also named
    ''' articulos, separate from the article master behind conexart).
    ''' </summary>
    Dim conexrem As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Remitos.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    ' conexcli serves the customers, conexcaj the cash book and conexhis the sale history.
    Dim conexcli As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Clientes.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    Dim conexcaj As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    Dim conexhis As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Historial.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
    ''' <summary>
    ''' Quantity of the line being entered, written by MultiplicarArt or MultiplicarArt1 and read by
    ''' AgregarArt or AgregarArt1, so the multiply step must run first.
    ''' </summary>
    Dim cantidad As Double
    ''' <summary>
    ''' VAT rate in percent of the last line added, taken from TextBox9 (21 or 10,5, for example);
    ''' SumarNetoIva and RestarNetoIva choose their branch by it.
    ''' </summary>
    Dim iva As Double
    ''' <summary>
    ''' Working values of one line: totalconiva is quantity times the VAT-included price, and each
    ''' "siniva" value divides by 1 + rate/100, rounded to two decimals.
    ''' </summary>
    Dim precioconiva, unitariosiniva, preciosiniva, totalconiva, totalsiniva, ivatotal, ivaunitario As Double
    ''' <summary>
    ''' Per-rate running totals; SumarNetoIva and RestarNetoIva reload them from the text boxes on
    ''' each call, so the boxes, not these fields, hold the real state between calls.
    ''' </summary>
    Dim neto10, iva10, iva10tot, neto21, iva21, iva21tot As Double

    ''' <summary>
    ''' SendKeys goes to the active control, so Down acts as Tab and Up as Shift+Tab, moving between
    ''' entry boxes in tab order.
    ''' </summary>
    Private Sub VentaDiaria_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Down
                e.Handled = True
                SendKeys.Send("{TAB}")
            Case Keys.Up
                e.Handled = True
                SendKeys.Send("+{TAB}")

        End Select
    End Sub

    Private Sub VentaDiaria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox11.CharacterCasing = CharacterCasing.Upper
        TextBox13.CharacterCasing = CharacterCasing.Upper
        TextBox14.CharacterCasing = CharacterCasing.Upper
        TextBox15.CharacterCasing = CharacterCasing.Upper

        ' Centres the form horizontally inside Principal, 20 pixels from the top; for example, a
        ' Principal 1200 wide and a form 800 wide give x = 200.
        Me.Location = New Point((Principal.Width - Width) / 2, 20)
        ' Both loaders filter by txtVacio's text, not by their argument, so the grids hold
        ' whatever matches that box; with an empty txtVacio the pattern is "%%", which matches
        ' every row whose column is not null.
        DataGridView1.DataSource = CargoArticulos(txtFecha.Text)
        DataGridView3.DataSource = CargoCliente(txtVacio.Text)
        ' The date is set after the grids load, so it has no effect on them.
        txtFecha.Text = Date.Now.ToString("dd/MM/yyyy")
        TextBox18.Select()
        'Tamaño de la fuente Data Grid View
        DataGridView2.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
        'Ancho del encabezado
        DataGridView2.RowHeadersWidth = 55
        '----------------------------
        Dim column1 As DataGridViewColumn = New DataGridViewTextBoxColumn()
        Dim column2 As DataGridViewColumn = New DataGridViewTextBoxColumn()
        Dim column3 As DataGridViewColumn = New DataGridViewTextBoxColumn()
        Dim column4 As DataGridViewColumn = New DataGridViewTextBoxColumn()
        Dim column5 As DataGridViewColumn = New DataGridViewTextBoxColumn()
        Dim column6 As DataGridViewColumn = New DataGridViewTextBoxColumn()
        Dim column7 As DataGridViewColumn = New DataGridViewTextBoxColumn()
        Dim column8 As DataGridViewColumn = New DataGridViewTextBoxColumn()
        Dim column9 As DataGridViewColumn = New DataGridViewTextBoxColumn()

        ' Column order is a contract: the rows added by AgregarArt, AgregarArt1 and CargoRemito
        ' pass nine values in this order, SumarGrilla, SumarIva and SumarNeto read cells 4, 5 and
        ' 8, and the save methods read cells 0 to 8 by index.
        column1.Name = "Articulo"
        DataGridView2.Columns.Add(column1)
        column2.Name = "Descripcion"
        DataGridView2.Columns.Add(column2)
        column3.Name = "Cantidad"
        DataGridView2.Columns.Add(column3)
        column4.Name = "Unitario"
        DataGridView2.Columns.Add(column4)
        column5.Name = "Total"
        DataGridView2.Columns.Add(column5)

        column6.Name = "iva"
        DataGridView2.Columns.Add(column6)
        column7.Name = "neto"
        DataGridView2.Columns.Add(column7)
        column8.Name = "tasaiva"
        DataGridView2.Columns.Add(column8)
        column9.Name = "totalneto"
        DataGridView2.Columns.Add(column9)
        '
        'Modificacion de Tamaño de las columnas del DatagridView2
        '
        DataGridView2.Columns(0).Width = 83
        DataGridView2.Columns(1).Width = 290
        DataGridView2.Columns(2).Width = 120
        DataGridView2.Columns(3).Width = 120
        DataGridView2.Columns(4).Width = 120
        '
        'Funciones al cargar el Formulario Venta_Diaria
        '
        BlanquearArt()
        BlanquearIvas()
        CargoIVA()
        CargoUltimoIDVenta()
        TextBox9.Text = 0
        OcultoMenus()

    End Sub
    ''' <summary>
    ''' Appends the five VAT conditions used by the customer panel; each call adds them again, so it
    ''' runs once, at load.
    ''' </summary>
    Function CargoIVA()
        ComboBox1.Items.Add("RESP. INSCRIPTO")
        ComboBox1.Items.Add("RESP. NO INSCR.")
        ComboBox1.Items.Add("MONOTRIBUTO")
        ComboBox1.Items.Add("CONS. FINAL")
        ComboBox1.Items.Add("EXENTO")
    End Function
    'Funcion para Carga artículos en DataGridView1
    Function CargoArticulos(ByVal busqueda As String) As DataTable
        ' The busqueda argument is not read; the pattern comes from txtVacio.
        Dim tabla2 As DataTable
        Dim da2 As OleDbDataAdapter

        ' Open sits before Try, so if it fails the Finally block is skipped and there is nothing
        ' to close.
        conexart.Open()
        Try
            tabla2 = New DataTable
            ' OleDb binds "?" markers by position, so the parameter name is only a label; txtVacio
            ' "TOR" becomes "%TOR%" and matches any description containing it.
            da2 = New OleDbDataAdapter("SELECT * FROM articulos WHERE descripcion LIKE ?", conexart)
            da2.SelectCommand.Parameters.AddWithValue("@busqueda", "%" & txtVacio.Text & "%")
            da2.Fill(tabla2)
        Finally
            conexart.Close()
        End Try
        Return tabla2
    End Function
    ''' <summary>
    ''' Same as CargoArticulos for the customer grid, matching cod_client that contains txtVacio's
    ''' text.
    ''' </summary>
    Function CargoCliente(ByVal busqueda As String) As DataTable
        Dim tabla3 As DataTable
        Dim da3 As OleDbDataAdapter
        conexcli.Open()
        Try
            tabla3 = New DataTable
            da3 = New OleDbDataAdapter("SELECT * FROM clientes WHERE cod_client LIKE ?", conexcli)
            da3.SelectCommand.Parameters.AddWithValue("@busqueda", "%" & txtVacio.Text & "%")
            da3.Fill(tabla3)
        Finally
            conexcli.Close()
        End Try
        Return tabla3
    End Function

    ''' <summary>
    ''' Escape records this form in dondeBuscaArticulo before opening buscaArticulo. Enter looks for
    ''' the row whose column 21 equals the typed code as text and copies barcode (17), cash price
    ''' (13), CtaCte price (16), description (0), stock (18) and rate (12) into the line boxes.
    ''' </summary>
    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode = Keys.Escape Then
            dondeBuscaArticulo = "VentaDiaria"
            buscaArticulo.Show()
        End If
        If e.KeyCode = Keys.Enter Then
            Dim fila As Integer = DataGridView1.Rows.Count - 1
            For i As Integer = 0 To fila
                If DataGridView1.Rows.Item(i).Cells(21).Value.ToString = TextBox2.Text Then
                    DataGridView1.CurrentCell = DataGridView1(0, i)
                    TextBox18.Text = DataGridView1.Rows(i).Cells(17).Value
                    TextBox4.Text = Format(DataGridView1.Rows(i).Cells(13).Value, "0.00")
                    TextBox20.Text = Format(DataGridView1.Rows(i).Cells(16).Value, "0.00")
                    TextBox7.Text = DataGridView1.Rows(i).Cells(0).Value
                    TextBox6.Text = DataGridView1.Rows(i).Cells(18).Value
                    ' A blank rate cell falls back to 21.
                    If DataGridView1.Rows.Item(i).Cells(12).Value.ToString <> "" Then
                        TextBox9.Text = DataGridView1.Rows(i).Cells(12).Value
                    Else
                        TextBox9.Text = 21
                    End If
                    ' Quantity defaults to 1 and gets focus, so a second Enter computes the line
                    ' total at once.
                    TextBox3.Text = "1"
                    TextBox3.Select()
                    ' Only the first matching row is used; with no match the boxes keep their
                    ' previous contents.
                    Exit For
                End If
            Next
            ' This check runs after the loop, so for code "00100" the focus ends in the
            ' description box with its text selected, even when a row was found.
            If TextBox2.Text = "00100" Then
                TextBox7.Select()
                TextBox7.SelectAll()
            End If
        End If

    End Sub

    Private Sub TextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox3.KeyDown
        If e.KeyCode = Keys.Enter Then
            MultiplicarArt()
            TextBox4.Select()
        End If
    End Sub
    'Funcion que multiplica precio unitario  por la cantidad

    Function MultiplicarArt()
        If TextBox3.Text <> "" Then
            cantidad = TextBox3.Text
        Else
            TextBox3.Text = 1
            cantidad = 1
        End If
        If TextBox4.Text <> "" Then
            precioconiva = TextBox4.Text
        Else
            precioconiva = 0
        End If
        totalconiva = cantidad * precioconiva
        TextBox5.Text = Format(totalconiva, "0.00")
    End Function
    ''' <summary>
    ''' Same product with the CtaCte price from TextBox20, without the empty-box defaults, so an
    ''' empty quantity or price box raises a conversion error.
    ''' </summary>
    Function MultiplicarArt1()
        cantidad = TextBox3.Text
        precioconiva = TextBox20.Text
        totalconiva = cantidad * precioconiva
        TextBox5.Text = Format(totalconiva, "0.00")
    End Function

    'Funcion de blanqueo del código y descripción al ingresar un artículo nuevo
    Function BlanquearArt()
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox18.Text = ""
        TextBox20.Text = ""
        txtRedondo1.Text = ""
        txtRedondo2.Text = ""
        lblTotal.Text = ""
    End Function
    'funcion de blanqueo Neto 21 10.50 Iva 21 10.50 
    Function BlanquearIvas()
        txtNeto21.Text = ""
        txtIva21.Text = ""
        txtNeto10.Text = ""
        lblNeto.Text = ""
        txtIva10.Text = ""
        lblIva.Text = ""
    End Function
    'Funcion que va a sumar la columna Total
    Function SumarGrilla()
        Dim Suma As Single
        Dim total As Single = 0
        Dim fila As Integer = DataGridView2.Rows.Count - 1
        For i As Integer = 0 To fila
            Suma = DataGridView2.Rows(i).Cells(4).Value
            total = total + Suma
        Next
        lblTotal.Text = Format(total, "0.00")
    End Function
    'Funcion que va a sumar la columna Iva
    Function SumarIva()
        ' Same walk over column 5 (line VAT) into lblIva.
        Dim Suma As Single
        Dim total As Single = 0
        Dim fila As Integer = DataGridView2.Rows.Count - 1
        For i As Integer = 0 To fila
            Suma = DataGridView2.Rows(i).Cells(5).Value
            total = total + Suma
        Next
        lblIva.Text = Format(total, "0.00")
    End Function
    'Funcion que va a sumar la columna Neto
    Function SumarNeto()
        ' Same walk over column 8 (line net total) into lblNeto; this and SumarIva overwrite
        ' whatever SumarNetoIva last wrote into these two labels.
        Dim Suma As Single
        Dim total As Single = 0
        Dim fila As Integer = DataGridView2.Rows.Count - 1
        For i As Integer = 0 To fila
            Suma = DataGridView2.Rows(i).Cells(8).Value
            total = total + Suma
        Next
        lblNeto.Text = Format(total, "0.00")
    End Function

    Function AgregarArt()
        ' Rounding goes through Format and back to Double. Example at 21 with quantity 2 and price
        ' 60,50: totalconiva 121 gives totalsiniva 100,00 and ivatotal 21,00; unitariosiniva is
        ' 50,00. Rate 0 divides by 1, so no VAT is split out; an empty TextBox9 throws.
        iva = TextBox9.Text
        totalsiniva = Format(totalconiva / (iva / 100 + 1), "0.00")
        ivatotal = totalconiva - totalsiniva
        unitariosiniva = Format((precioconiva / (iva / 100 + 1)), "0.00")
        preciosiniva = cantidad * unitariosiniva
        ivaunitario = Format(precioconiva - (precioconiva / (iva / 100 + 1)), "0.00")
        ' The row takes the cash price box as unit price and the computed values as Doubles, in
        ' the column order set at load.
        DataGridView2.Rows.Add(TextBox2.Text, TextBox7.Text, TextBox3.Text, TextBox4.Text, TextBox5.Text, ivatotal, unitariosiniva, iva, totalsiniva)
        SumarNeto()
        SumarIva()
    End Function
    ''' <summary>
    ''' Adds the line just added (iva, ivatotal and totalsiniva still hold its values) to the
    ''' per-rate boxes, starting from the box text, with an empty box read as 0. Example: txtIva10
    ''' showing 10,50 plus a line VAT of 5,25 gives 15,75.
    ''' </summary>
    Function SumarNetoIva()
        ' The rate is compared as a number ("10,5" is read in the current culture), so only 10,5
        ' and 21 reach a running total. Any other rate leaves these boxes unchanged.
        If iva = "10,5" Then
            If txtIva10.Text <> "" Then
                iva10tot = txtIva10.Text
            Else
                iva10tot = 0
            End If
            iva10 = ivatotal
            iva10tot = iva10tot + iva10
            If txtNeto10.Text <> "" Then
                neto10 = txtNeto10.Text
            Else
                neto10 = 0
            End If
            neto10 = neto10 + totalsiniva
            txtNeto10.Text = Format(neto10, "0.00")
            txtIva10.Text = Format(iva10tot, "0.00")
        End If
        ' The 21 branch keeps its totals in lblIva and lblNeto rather than in text boxes.
        If iva = "21" Then
            If lblIva.Text <> "" Then
                iva21tot = lblIva.Text
            Else
                iva21tot = 0
            End If
            iva21 = ivatotal
            iva21tot = iva21tot + iva21
            If lblNeto.Text <> "" Then
                neto21 = lblNeto.Text
            Else
                neto21 = 0
            End If
            neto21 = neto21 + totalsiniva
            lblNeto.Text = Format(neto21, "0.00")
            lblIva.Text = Format(iva21tot, "0.00")
        End If
    End Function
    ''' <summary>
    ''' Mirror of SumarNetoIva that subtracts; it uses the same fields, so it takes off the right
    ''' amounts only while they still hold the values of the line being removed.
    ''' </summary>
    Function RestarNetoIva()
        If iva = "10,5" Then
            If txtIva10.Text <> "" Then
                iva10tot = txtIva10.Text
            Else
                iva10tot = 0
            End If
            iva10 = -ivatotal
            iva10tot = iva10tot + iva10
            If txtNeto10.Text <> "" Then
                neto10 = txtNeto10.Text
            Else
                neto10 = 0
            End If
            neto10 = neto10 - totalsiniva
            txtNeto10.Text = Format(neto10, "0.00")
            txtIva10.Text = Format(iva10tot, "0.00")
        End If
        If iva = "21" Then
            If lblIva.Text <> "" Then
                iva21tot = lblIva.Text
            Else
                iva21tot = 0
            End If
            iva21 = -ivatotal
            iva21tot = iva21tot + iva21
            If lblNeto.Text <> "" Then
                neto21 = lblNeto.Text
            Else
                neto21 = 0
            End If
            neto21 = neto21 - totalsiniva
            lblNeto.Text = Format(neto21, "0.00")
            lblIva.Text = Format(iva21tot, "0.00")
        End If
    End Function
    ''' <summary>
    ''' Same split as AgregarArt, but the row's unit price comes from TextBox20, precioconiva holds
    ''' the CtaCte price set by MultiplicarArt1, and the per-rate boxes are updated through
    ''' SumarNetoIva.
    ''' </summary>
    Function AgregarArt1()

        iva = TextBox9.Text
        totalsiniva = Format(totalconiva / (iva / 100 + 1), "0.00")
        ivatotal = totalconiva - totalsiniva
        unitariosiniva = Format((precioconiva / (iva / 100 + 1)), "0.00")
        preciosiniva = cantidad * unitariosiniva
        ivaunitario = Format(precioconiva - (precioconiva / (iva / 100 + 1)), "0.00")
        DataGridView2.Rows.Add(TextBox2.Text, TextBox7.Text, TextBox3.Text, TextBox20.Text, TextBox5.Text, ivatotal, unitariosiniva, iva, totalsiniva)
        SumarNetoIva()
    End Function
    Private Sub TextBox4_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox4.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Rows.Count counts every grid row, so Enter adds nothing once the grid has more than
            ' 50 rows.
            If DataGridView2.Rows.Count() > 50 Then
            Else
                ' Multiply, add, then clear: AgregarArt reads the entry boxes, so clearing them
                ' first would add an empty line. The sums run after the row exists, and focus
                ' returns to the barcode box for the next article.
                MultiplicarArt()
                AgregarArt()
                BlanquearArt()
                SumarGrilla()
                SumarIva()
                SumarNeto()
                TextBox18.Select()
                MostrarNumerosFilas()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the cash price box, through the CtaCte price functions.
    ''' </summary>
    Private Sub TextBox20_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox20.KeyDown
        If e.KeyCode = Keys.Enter Then
            If DataGridView2.Rows.Count() > 50 Then
            Else
                MultiplicarArt1()
                AgregarArt1()
                BlanquearArt()
                SumarGrilla()
                SumarIva()
                SumarNeto()
                TextBox18.Select()
                MostrarNumerosFilas()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any row state change, selection included, recomputes lblTotal, so the label follows
    ''' additions, deletions and reloads.
    ''' </summary>
    Private Sub DataGridView2_RowStateChanged(sender As Object, e As DataGridViewRowStateChangedEventArgs) Handles DataGridView2.RowStateChanged
        SumarGrilla()
    End Sub

    ''' <summary>
    ''' Escape opens buscaCliente with this form recorded in dondeBuscaCliente. Enter pads the code
    ''' to four digits ("7" becomes "0007"), finds the row whose column 16 equals it, and fills the
    ''' boxes that the save methods write as razonsoc, cuit, domicilio, ciudad and provincia, plus
    ''' TextBox8 and the VAT condition.
    ''' </summary>
    Friend Sub TextBox10_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox10.KeyDown

        If e.KeyCode = Keys.Escape Then
            dondeBuscaCliente = "VentaDiaria"
            buscaCliente.Show()
        End If

        If e.KeyCode = Keys.Enter Then
            TextBox10.Text = TextBox10.Text.PadLeft(4, "0")

            For Fila As Integer = 0 To (DataGridView3.Rows.Count - 1)

                If DataGridView3.Rows(Fila).Cells(16).Value = TextBox10.Text Then

                    DataGridView3.CurrentCell = DataGridView3(16, Fila)

                    TextBox11.Text = DataGridView3.Rows(Fila).Cells(0).Value
                    TextBox12.Text = DataGridView3.Rows(Fila).Cells(1).Value
                    TextBox13.Text = DataGridView3.Rows(Fila).Cells(3).Value
                    TextBox14.Text = DataGridView3.Rows(Fila).Cells(4).Value
                    TextBox15.Text = DataGridView3.Rows(Fila).Cells(6).Value
                    TextBox8.Text = DataGridView3.Rows(Fila).Cells(14).Value.ToString
                    ComboBox1.Text = DataGridView3.Rows(Fila).Cells(2).Value
                    TextBox11.Select()
                    ' The first match wins; with none the panel keeps what was typed.
                    Exit For
                End If
            Next Fila
        End If

    End Sub

    ''' <summary>
    ''' Same as Escape in the customer code box.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        dondeBuscaCliente = "VentaDiaria"
        buscaCliente.Show()

    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Stores the date as "dd/MM/yyyy" text and both prices as typed. OleDb binds by position, and
    ''' the values are added in the order the names first appear in the statement: cod_art,
    ''' fechaact, neto1, neto2.
    ''' </summary>
    Public Function ActualizarArticulo()
        conexart.Open()

        Dim sql As String = "UPDATE articulos SET cod_art = @cod_art ,fechaact = @fechaact ,neto1 = @neto1 ,neto2 = @neto2 WHERE cod_art = @cod_art"

        Dim cmd As New OleDbCommand(sql, conexart)

        cmd.Parameters.AddWithValue("@cod_art", TextBox18.Text)
        cmd.Parameters.AddWithValue("@fechaact", DateTime.Now.ToString("dd/MM/yyyy"))
        cmd.Parameters.AddWithValue("@neto1", TextBox4.Text)
        cmd.Parameters.AddWithValue("@neto2", TextBox20.Text)

        cmd.ExecuteNonQuery()

        conexart.Close()

    End Function
    ''' <summary>
    ''' Inserts an article from the line boxes; empty stock and price become 0. The article grid is
    ''' reloaded at the end so later lookups can find the new code.
    ''' </summary>
    Public Function AgregarArticuloNuevo()

        conexart.Open()

        Dim sql2 As String = "insert into articulos (cod_art,codbarra,descripcion,stock,fechaact,neto1) values (@cod_art,@codbarra,@descripcion,@stock,@fechaact,@neto1)"

        Dim cmd2 As New OleDbCommand(sql2, conexart)

        cmd2.Parameters.AddWithValue("@cod_art", TextBox2.Text)
        cmd2.Parameters.AddWithValue("@codbarra", TextBox18.Text)
        cmd2.Parameters.AddWithValue("@descripcion", TextBox7.Text)
        If Not TextBox6.Text = "" Then
            cmd2.Parameters.AddWithValue("@stock", TextBox6.Text)
        Else
            cmd2.Parameters.AddWithValue("@stock", 0)
        End If

        cmd2.Parameters.AddWithValue("@fechaact", DateTime.Now.ToString("dd/MM/yyyy"))
        If Not TextBox4.Text = "" Then
            cmd2.Parameters.AddWithValue("@neto1", TextBox4.Text)
        Else
            cmd2.Parameters.AddWithValue("@neto1", 0)
        End If

        cmd2.ExecuteNonQuery()

        conexart.Close()
        TextBox4.Select()
        DataGridView1.DataSource = CargoArticulos(txtFecha.Text)
    End Function


    ''' <summary>
    ''' Each of the 50 passes adds at most one blank row when the cell at that index is empty, so
    ''' the next index always exists when read. Example: with three lines and the trailing new row,
    ''' passes 3 to 49 each add a row, leaving rows 0 to 49 for the save loops. Blank rows have no
    ''' column 4 value, so sums stay the same.
    ''' </summary>
    Public Function SumarRenglones()
        Dim i As Integer = 0
        Do
            If DataGridView2.Rows(i).Cells(0).Value = Nothing Then
                DataGridView2.Rows.Add("")
            End If
            i = i + 1
        Loop Until i > 49
    End Function
    ''' <summary>
    ''' Walks from the bottom so removing a row does not shift the indices still to visit. Padding
    ''' rows have no description, so they go, while the new-row placeholder is kept; each removal
    ''' raises RowsRemoved, which re-sums the grid.
    ''' </summary>
    Public Function RestarRenglones()

        Dim ultimaFila As Integer = DataGridView2.Rows.Count - 1

        For i = ultimaFila To 0 Step -1

            If DataGridView2.Rows(i).Cells(1).Value = Nothing Then
                If Not DataGridView2.Rows(i).IsNewRow Then
                    DataGridView2.Rows.Remove(DataGridView2.Rows(i))
                End If

            End If
        Next

    End Function
    ''' <summary>
    ''' Opens the article search as a child of Principal, recording this form as the caller.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dondeBuscaArticulo = "VentaDiaria"
        buscaArticulo.MdiParent = Principal
        buscaArticulo.Show()
    End Sub

    ''' <summary>
    ''' Opens the article form with the current barcode and runs its lookup there.
    ''' </summary>
    Private Sub btnPrecio_Click(sender As Object, e As EventArgs) Handles btnPrecio.Click
        Articulos.TextBox1.Text = TextBox18.Text
        Articulos.MdiParent = Principal
        Articulos.Show()
        Articulos.BuscarArticulo()
        Articulos.TextBox2.Select()
    End Sub

    ''' <summary>
    ''' SacarCodigoArticulo runs first so an empty barcode box is filled with the next code before
    ''' it is handed to Articulos.
    ''' </summary>
    Private Sub btnArticulo_Click(sender As Object, e As EventArgs) Handles btnArticulo.Click
        SacarCodigoArticulo()
        Articulos.TextBox9.Text = TextBox18.Text
        Articulos.MdiParent = Principal
        Articulos.Show()
        Articulos.SacarCodigoArticuloNuevo()
        Articulos.CompletarCeros()
        Articulos.TextBox2.Select()
    End Sub

    ''' <summary>
    ''' The "+" adds the text of MAX(codigo) and 1 as numbers before the result is stored as text;
    ''' MAX 123 gives "124", padded to "00124". The barcode box takes the same code only when empty.
    ''' </summary>
    Public Function SacarCodigoArticulo()

        Dim NumeroCodigo As String = ""

        Dim sql As String = "SELECT MAX(codigo)" + "FROM articulos"

        conexart.Open()
        Dim cmd As New OleDbCommand(sql, conexart)
        Dim dr As OleDbDataReader = cmd.ExecuteReader

        If dr.Read() Then
            NumeroCodigo = dr(0).ToString() + 1

        End If

        dr.Close()
        conexart.Close()
        TextBox2.Text = NumeroCodigo.PadLeft(5, "0")
        If TextBox18.Text = "" Then
            TextBox18.Text = TextBox2.Text.PadLeft(5, "0")
        End If

    End Function

    ''' <summary>
    ''' Hiding the customer panel also undoes the padding that btnImprimir added.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        GroupBox2.Visible = False

        RestarRenglones()

        TextBox18.Select()
        TextBox18.SelectAll()

    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        ' Assigning Text puts the caret at the start, so it is moved back to the end to keep
        ' typing in place.
        TextBox7.Text = UCase(TextBox7.Text)
        Dim fin As Integer = Len(TextBox7.Text)
        TextBox7.SelectionStart = fin
    End Sub

    ''' <summary>
    ''' Enter in the description moves on to the cash price with its text selected.
    ''' </summary>
    Private Sub TextBox7_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox7.KeyDown
        If e.KeyCode = Keys.Enter Then
            TextBox4.Select()
            TextBox4.SelectAll()
        End If
    End Sub


    ''' <summary>
    ''' Deleted lines are taken out of total, VAT and net at once.
    ''' </summary>
    Private Sub DataGridView2_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView2.RowsRemoved

        SumarGrilla()
        SumarIva()
        SumarNeto()

    End Sub


    ''' <summary>
    ''' After a rate is typed by hand, quantity resets to 1 and takes focus.
    ''' </summary>
    Private Sub TextBox9_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox9.KeyDown
        If e.KeyCode = Keys.Enter Then
            TextBox3.Text = "1"
            TextBox3.Select()
        End If
    End Sub

    ''' <summary>
    ''' Escape opens the article search. Enter on more than five characters is read as a barcode
    ''' (column 17); five or fewer as a code, padded to five digits ("42" becomes "00042") and
    ''' matched on column 21. Enter on an empty box moves focus to the sale button.
    ''' </summary>
    Friend Sub TextBox18_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox18.KeyDown

        If e.KeyCode = Keys.Escape Then
            dondeBuscaArticulo = "VentaDiaria"
            buscaArticulo.Show()
        End If

        If e.KeyCode = Keys.Enter Then

            If TextBox18.Text <> "" Then
                If TextBox18.TextLength > 5 Then
                    For Fila As Integer = 0 To (DataGridView1.Rows.Count - 1)

                        If DataGridView1.Rows(Fila).Cells(17).Value.ToString = TextBox18.Text Then

                            DataGridView1.CurrentCell = DataGridView1(17, Fila)

                            ' A barcode match replaces the box text with the code from column 20,
                            ' so TextBox2 and TextBox18 both show that code.
                            TextBox2.Text = DataGridView1.Rows(Fila).Cells(20).Value.ToString
                            TextBox18.Text = DataGridView1.Rows(Fila).Cells(20).Value.ToString
                            ' Blank price, stock and minimum-stock cells become 0, and a blank
                            ' rate becomes 21.
                            If DataGridView1.Rows(Fila).Cells(13).Value.ToString <> "" Then
                                TextBox4.Text = Format(DataGridView1.Rows(Fila).Cells(13).Value, "0.00")
                            Else
                                TextBox4.Text = 0
                            End If
                            If DataGridView1.Rows(Fila).Cells(16).Value.ToString <> "" Then
                                TextBox20.Text = Format(DataGridView1.Rows(Fila).Cells(16).Value, "0.00")
                            Else
                                TextBox20.Text = 0
                            End If
                            TextBox7.Text = DataGridView1.Rows(Fila).Cells(0).Value.ToString
                            If DataGridView1.Rows(Fila).Cells(18).Value.ToString <> "" Then
                                TextBox6.Text = DataGridView1.Rows(Fila).Cells(18).Value
                            Else
                                TextBox6.Text = 0
                            End If

                            If DataGridView1.Rows(Fila).Cells(25).Value.ToString <> "" Then
                                txtStockMin.Text = DataGridView1.Rows(Fila).Cells(25).Value
                            Else
                                txtStockMin.Text = 0
                            End If

                            If DataGridView1.Rows(Fila).Cells(12).Value.ToString <> "" Then
                                TextBox9.Text = DataGridView1.Rows(Fila).Cells(12).Value
                            Else
                                TextBox9.Text = 21
                            End If

                            TextBox3.Text = "1"


                            VerificarStockMinimo()

                            TextBox3.Select()
                            Exit For
                        End If

                    Next Fila

                Else
                    TextBox18.Text = TextBox18.Text.PadLeft(5, "0")

                    ' Only the first matching row fills the boxes; with no match nothing changes
                    ' and focus stays in the box.
                    For Fila As Integer = 0 To (DataGridView1.Rows.Count - 1)

                        If DataGridView1.Rows(Fila).Cells(21).Value.ToString = TextBox18.Text Then

                            DataGridView1.CurrentCell = DataGridView1(17, Fila)
                            TextBox2.Text = DataGridView1.Rows(Fila).Cells(20).Value.ToString
                            If DataGridView1.Rows(Fila).Cells(13).Value.ToString <> "" Then
                                TextBox4.Text = Format(DataGridView1.Rows(Fila).Cells(13).Value, "0.00")
                            Else
                                TextBox4.Text = 0
                            End If
                            If DataGridView1.Rows(Fila).Cells(16).Value.ToString <> "" Then
                                TextBox20.Text = Format(DataGridView1.Rows(Fila).Cells(16).Value, "0.00")
                            Else
                                TextBox20.Text = 0
                            End If
                            TextBox7.Text = DataGridView1.Rows(Fila).Cells(0).Value.ToString
                            ' In this branch stock is copied without a blank check.
                            TextBox6.Text = DataGridView1.Rows(Fila).Cells(18).Value

                            If DataGridView1.Rows(Fila).Cells(25).Value.ToString <> "" Then
                                txtStockMin.Text = DataGridView1.Rows(Fila).Cells(25).Value
                            Else
                                txtStockMin.Text = 0
                            End If

                            If DataGridView1.Rows(Fila).Cells(12).Value.ToString <> "" Then
                                TextBox9.Text = DataGridView1.Rows(Fila).Cells(12).Value
                            Else
                                TextBox9.Text = 21
                            End If

                            TextBox3.Text = "1"

                            VerificarStockMinimo()

                            TextBox3.Select()
                            Exit For
                        End If

                    Next Fila

                End If

            Else

                btnVenta.Select()

            End If

        End If
    End Sub


    Function VerificarStockMinimo()

    End Function

    ''' <summary>
    ''' Each entry box shows dark gray while it has focus and white once left; the same pair of
    ''' handlers repeats for each line-entry box.
    ''' </summary>
    Private Sub TextBox2_Enter(sender As Object, e As EventArgs) Handles TextBox2.Enter
        TextBox2.BackColor = Color.DarkGray
    End Sub
    Private Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        TextBox2.BackColor = Color.White
    End Sub

    Private Sub TextBox3_Enter(sender As Object, e As EventArgs) Handles TextBox3.Enter
        TextBox3.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox3_Leave(sender As Object, e As EventArgs) Handles TextBox3.Leave
        TextBox3.BackColor = Color.White
    End Sub

    Private Sub TextBox4_Enter(sender As Object, e As EventArgs) Handles TextBox4.Enter
        TextBox4.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox4_Leave(sender As Object, e As EventArgs) Handles TextBox4.Leave
        TextBox4.BackColor = Color.White
    End Sub

    Private Sub TextBox5_Enter(sender As Object, e As EventArgs) Handles TextBox5.Enter
        TextBox5.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox5_Leave(sender As Object, e As EventArgs) Handles TextBox5.Leave
        TextBox5.BackColor = Color.White
    End Sub

    Private Sub TextBox6_Enter(sender As Object, e As EventArgs) Handles TextBox6.Enter
        TextBox6.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox6_Leave(sender As Object, e As EventArgs) Handles TextBox6.Leave
        TextBox6.BackColor = Color.White
    End Sub

    Private Sub TextBox7_Enter(sender As Object, e As EventArgs) Handles TextBox7.Enter
        TextBox7.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox7_Leave(sender As Object, e As EventArgs) Handles TextBox7.Leave
        TextBox7.BackColor = Color.White
    End Sub

    Private Sub TextBox9_Enter(sender As Object, e As EventArgs) Handles TextBox9.Enter
        TextBox9.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox9_Leave(sender As Object, e As EventArgs) Handles TextBox9.Leave
        TextBox9.BackColor = Color.White
    End Sub

    Private Sub TextBox18_Enter(sender As Object, e As EventArgs) Handles TextBox18.Enter
        TextBox18.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox18_Leave(sender As Object, e As EventArgs) Handles TextBox18.Leave
        TextBox18.BackColor = Color.White
    End Sub

    Private Sub TextBox20_Enter(sender As Object, e As EventArgs) Handles TextBox20.Enter
        TextBox20.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox20_Leave(sender As Object, e As EventArgs) Handles TextBox20.Leave
        TextBox20.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Writes one remito header from the customer panel, lblTotal and txtRemito, with type
    ''' "VentaCdo"; neto, iva and tributos are stored as 0. Any error closes the connection and
    ''' shows a message instead of propagating, so the caller carries on.
    ''' </summary>
    Public Function GuardarVentaDiaria()
        Try
            conexrem.Open()

            Dim sql As String = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,cuidad,provincia,tipocomp,estado,mes,operacion,nroletra,dolar,fecha,hora,total,neto,iva,tributos,usuario,jornada) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@cuidad,@provincia,@tipocomp,@estado,@mes,@operacion,@nroletra,@dolar,@fecha,@hora,@total,@neto,@iva,@tributos,@usuario,@jornada)"

            Dim cmd As New OleDbCommand(sql, conexrem)

            cmd.Parameters.AddWithValue("@codcli", TextBox10.Text)
            cmd.Parameters.AddWithValue("@razonsoc", TextBox11.Text)
            cmd.Parameters.AddWithValue("@cuit", TextBox12.Text)
            cmd.Parameters.AddWithValue("@tipoiva", ComboBox1.Text)
            cmd.Parameters.AddWithValue("@domicilio", TextBox13.Text)
            cmd.Parameters.AddWithValue("@cuidad", TextBox14.Text)
            cmd.Parameters.AddWithValue("@provincia", TextBox15.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "VentaCdo")
            cmd.Parameters.AddWithValue("@estado", "Emitido")
            Dim fecha As Date
            ' txtFecha is parsed in the current culture, and "MMMM" stores the full month name in
            ' that culture.
            fecha = txtFecha.Text
            cmd.Parameters.AddWithValue("@mes", Format(fecha, "MMMM"))
            cmd.Parameters.AddWithValue("@operacion", Label8.Text)
            cmd.Parameters.AddWithValue("@nroletra", txtRemito.Text)
            cmd.Parameters.AddWithValue("@dolar", 0)
            cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
            cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
            cmd.Parameters.AddWithValue("@total", lblTotal.Text)
            cmd.Parameters.AddWithValue("@neto", 0)
            cmd.Parameters.AddWithValue("@iva", 0)
            cmd.Parameters.AddWithValue("@tributos", 0)
            cmd.Parameters.AddWithValue("@usuario", Usuario)
            cmd.Parameters.AddWithValue("@jornada", Jornada)

            ' An INSERT returns no result set, so ExecuteScalar yields Nothing, which converts to
            ' 0.
            Dim ultimoid As Integer = cmd.ExecuteScalar

            conexrem.Close()
        Catch ex As Exception
            ' Close on a connection that never opened does nothing, so this is harmless when Open
            ' itself failed.
            conexrem.Close()
            MsgBox("NO SE PUDO GUARDAR LA VENTA DIARIA")

        End Try
    End Function
    ''' <summary>
    ''' Same header as GuardarVentaDiaria with type "VentCtaCte" and its own error message.
    ''' </summary>
    Public Function GuardarVentaDiariaCC()
        Try
            conexrem.Open()

            Dim sql As String = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,cuidad,provincia,tipocomp,estado,mes,operacion,nroletra,dolar,fecha,hora,total,neto,iva,tributos,usuario,jornada) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@cuidad,@provincia,@tipocomp,@estado,@mes,@operacion,@nroletra,@dolar,@fecha,@hora,@total,@neto,@iva,@tributos,@usuario,@jornada)"

            Dim cmd As New OleDbCommand(sql, conexrem)

            cmd.Parameters.AddWithValue("@codcli", TextBox10.Text)
            cmd.Parameters.AddWithValue("@razonsoc", TextBox11.Text)
            cmd.Parameters.AddWithValue("@cuit", TextBox12.Text)
            cmd.Parameters.AddWithValue("@tipoiva", ComboBox1.Text)
            cmd.Parameters.AddWithValue("@domicilio", TextBox13.Text)
            cmd.Parameters.AddWithValue("@cuidad", TextBox14.Text)
            cmd.Parameters.AddWithValue("@provincia", TextBox15.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "VentCtaCte")
            cmd.Parameters.AddWithValue("@estado", "Emitido")
            Dim fecha As Date
            fecha = txtFecha.Text
            cmd.Parameters.AddWithValue("@mes", Format(fecha, "MMMM"))
            cmd.Parameters.AddWithValue("@operacion", Label8.Text)
            cmd.Parameters.AddWithValue("@nroletra", txtRemito.Text)
            cmd.Parameters.AddWithValue("@dolar", 0)
            cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
            cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
            cmd.Parameters.AddWithValue("@total", lblTotal.Text)
            cmd.Parameters.AddWithValue("@neto", 0)
            cmd.Parameters.AddWithValue("@iva", 0)
            cmd.Parameters.AddWithValue("@tributos", 0)
            cmd.Parameters.AddWithValue("@usuario", Usuario)
            cmd.Parameters.AddWithValue("@jornada", Jornada)

            Dim ultimoid As Integer = cmd.ExecuteScalar

            conexrem.Close()
        Catch ex As Exception
            conexrem.Close()
            MsgBox("NO SE PUDO GUARDAR LA CUENTA CORRIENTE")

        End Try
    End Function

    Private Sub btnVenta_Click(sender As Object, e As EventArgs) Handles btnVenta.Click
        ' Padding comes first because the save methods read rows 0 to 49 by index. The sale is
        ' then set to the default final consumer, and CajaDiaria gets the total as both the amount
        ' due and the cash payment.
        SumarRenglones()
        CajaDiaria.lblNombre.Text = "CONSUMIDOR FINAL"
        TextBox11.Text = "CONSUMIDOR FINAL"
        TextBox12.Text = "0"
        ComboBox1.Text = "CONS. FINAL"
        CajaDiaria.lblImporte.Text = lblTotal.Text
        CajaDiaria.txtContado.Text = lblTotal.Text
        CajaDiaria.MdiParent = Principal
        CajaDiaria.Show()
    End Sub

    ''' <summary>
    ''' Pads the grid and opens the customer panel; cancelling strips the padding again, and
    ''' accepting goes on to CajaDiaria1.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click

        SumarRenglones()

        GroupBox2.Show()
        TextBox10.Select()

    End Sub


    ''' <summary>
    ''' Opens the remito search as a child of Principal.
    ''' </summary>
    Private Sub btnBuscaRem_Click(sender As Object, e As EventArgs) Handles btnBuscaRem.Click

        buscaRemito.MdiParent = Principal
        buscaRemito.Show()

    End Sub

    Public Function GuardarVentaDiariaArticulos()

        ' Needs the grid padded to 50 rows. Padding rows have an empty code, so they are skipped;
        ' renglon is the row index plus 1, which CargoRemito uses to read the lines back in order.
        ' The connection is opened and closed for each line.
        For Fila As Integer = 0 To 49
            If Not DataGridView2.Rows(Fila).Cells(0).Value = "" Then
                conexrem.Open()

                Dim sql As String = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tipocomp,estado,usuario,jornada,codcli) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tipocomp,@estado,@usuario,@jornada,@codcli)"

                Dim cmd As New OleDbCommand(sql, conexrem)

                cmd.Parameters.AddWithValue("@nroletra", txtRemito.Text)
                cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
                cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                cmd.Parameters.AddWithValue("@dolar", 0)
                cmd.Parameters.AddWithValue("@renglon", Fila + 1)
                cmd.Parameters.AddWithValue("@codigo", DataGridView2.Rows(Fila).Cells(0).Value)
                cmd.Parameters.AddWithValue("@descripcion", DataGridView2.Rows(Fila).Cells(1).Value)
                cmd.Parameters.AddWithValue("@cantidad", DataGridView2.Rows(Fila).Cells(2).Value)
                cmd.Parameters.AddWithValue("@unitario", DataGridView2.Rows(Fila).Cells(3).Value)
                cmd.Parameters.AddWithValue("@total", DataGridView2.Rows(Fila).Cells(4).Value)
                cmd.Parameters.AddWithValue("@iva", DataGridView2.Rows(Fila).Cells(5).Value)
                cmd.Parameters.AddWithValue("@neto", DataGridView2.Rows(Fila).Cells(6).Value)
                cmd.Parameters.AddWithValue("@tasaiva", DataGridView2.Rows(Fila).Cells(7).Value)
                cmd.Parameters.AddWithValue("@totalneto", DataGridView2.Rows(Fila).Cells(8).Value)
                cmd.Parameters.AddWithValue("@tipocomp", "VentaCdo")
                cmd.Parameters.AddWithValue("@estado", "Emitido")
                cmd.Parameters.AddWithValue("@usuario", Usuario)
                cmd.Parameters.AddWithValue("@jornada", Jornada)
                cmd.Parameters.AddWithValue("@codcli", TextBox10.Text)

                Dim ultimoid As Integer = cmd.ExecuteScalar

                conexrem.Close()
            End If
        Next

    End Function


    ''' <summary>
    ''' Shared by both rounding boxes: "." becomes ",", so typing 12.5 gives 12,5. Only digits, the
    ''' comma and control keys such as Backspace and Enter get through.
    ''' </summary>
    Private Sub txtRedondo2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRedondo2.KeyPress, txtRedondo1.KeyPress
        If e.KeyChar.ToString() = "." Then
            e.KeyChar = ","c
        End If

        'acepta solo numeros, la coma y borrar (retroceso)
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)

        'permite escribir coma
        If e.KeyChar = ","c Then
            e.Handled = False
        End If

        'permite enter
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking a box selects its whole text so the next typing replaces it; the same handler
    ''' repeats for the quantity, price and rounding boxes.
    ''' </summary>
    Private Sub TextBox18_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox18.Click
        TextBox18.SelectAll()
        TextBox18.Select()
    End Sub

    Private Sub TextBox3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox3.Click
        TextBox3.SelectAll()
        TextBox3.Select()
    End Sub

    Private Sub TextBox4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox4.Click
        TextBox4.SelectAll()
        TextBox4.Select()
    End Sub

    Private Sub TextBox20_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox20.Click
        TextBox20.SelectAll()
        TextBox20.Select()
    End Sub

    Private Sub txtRedondo1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtRedondo1.Click
        txtRedondo1.SelectAll()
        txtRedondo1.Select()
    End Sub

    Private Sub txtRedondo2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtRedondo2.Click
        txtRedondo2.SelectAll()
        txtRedondo2.Select()
    End Sub

    ''' <summary>
    ''' The next remito number is MAX(ID) + 1 of Remitos.mdb, padded to eight digits; an empty table
    ''' gives "00000001".
    ''' </summary>
    Function CargoUltimoIDVenta()
        Dim nrorem As String = ""
        Dim CadenaSQL As String = "SELECT MAX(ID) FROM remitos"
        conexrem.Open()
        Dim cmd As New OleDbCommand(CadenaSQL, conexrem)
        Dim myReader As OleDbDataReader = cmd.ExecuteReader()
        If myReader.Read() Then
            nrorem = Val(myReader.Item(0).ToString) + 1
        End If
        myReader.Close()
        conexrem.Close()
        txtRemito.Text = nrorem.PadLeft(8, "0")
    End Function

    ''' <summary>
    ''' Only when Admin equals "si" does the new-article button stay visible.
    ''' </summary>
    Function OcultoMenus()
        If Admin <> "si" Then
            btnArticulo.Visible = False
        End If
    End Function

    ''' <summary>
    ''' Numbers the row headers, leaving the new-row placeholder unnumbered.
    ''' </summary>
    Function MostrarNumerosFilas()
        ' With four lines and the placeholder Count is 5, so headers 1 to 4 are set; an empty grid
        ' skips the loop.
        For f As Integer = 0 To DataGridView2.Rows.Count - 2
            DataGridView2.Rows(f).HeaderCell.Value = (f + 1).ToString()
        Next
    End Function

    ''' <summary>
    ''' The cash entry of the sale in CajaDiaria.mdb, with the six payment boxes of the checkout
    ''' that saves it (CajaDiaria or CajaDiaria1).
    ''' </summary>
    Public Function GuardarCajaDiaria()
        GuardarCaja(CajaDiaria.txtContado.Text, CajaDiaria.txtTransferencia.Text, CajaDiaria.txtDebito.Text, CajaDiaria.txtCredito.Text, CajaDiaria.txtCheques.Text, CajaDiaria.txtOtros.Text)
    End Function

    Public Function GuardarCajaDiaria1()
        GuardarCaja(CajaDiaria1.txtContado.Text, CajaDiaria1.txtTransferencia.Text, CajaDiaria1.txtDebito.Text, CajaDiaria1.txtCredito.Text, CajaDiaria1.txtCheques.Text, CajaDiaria1.txtOtros.Text)
    End Function

    ''' <summary>
    ''' The "?" markers bind by position, so the AddWithValue order must follow the column list.
    ''' Both checkouts write type "VentaCdo", and the payment amounts are stored as typed. Errors
    ''' are not caught here: Finally closes the connection and the exception reaches the caller.
    ''' </summary>
    Function GuardarCaja(contado As String, transferencia As String, debito As String, credito As String, cheque As String, otros As String)
        conexcaj.Open()
        Try
            Dim sql As String = "INSERT INTO varios (fecha,hora,codcli,descli,total,nrocomp,tipocomp,estado,contado,transferencia,debito,credito,cheque,otros,usuario,jornada) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Dim cmd As New OleDbCommand(sql, conexcaj)
            cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
            cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
            cmd.Parameters.AddWithValue("@codcli", TextBox10.Text)
            cmd.Parameters.AddWithValue("@descli", TextBox11.Text)
            cmd.Parameters.AddWithValue("@total", lblTotal.Text)
            cmd.Parameters.AddWithValue("@nrocomp", txtRemito.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "VentaCdo")
            cmd.Parameters.AddWithValue("@estado", "Emitido")
            cmd.Parameters.AddWithValue("@contado", contado)
            cmd.Parameters.AddWithValue("@transferencia", transferencia)
            cmd.Parameters.AddWithValue("@debito", debito)
            cmd.Parameters.AddWithValue("@credito", credito)
            cmd.Parameters.AddWithValue("@cheque", cheque)
            cmd.Parameters.AddWithValue("@otros", otros)
            cmd.Parameters.AddWithValue("@usuario", Usuario)
            cmd.Parameters.AddWithValue("@jornada", Jornada)
            cmd.ExecuteNonQuery()
        Finally
            conexcaj.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lowers the stock of every sold line (rows 0 to 49, so the grid must be padded first).
    ''' </summary>
    Public Function GuardarStockArticuloResta()
        Try
            ' Needs the padded grid. On the first failure the loop stops with a message; rows
            ' updated before it keep their new stock.
            For c As Integer = 0 To 49
                If DataGridView2.Rows(c).Cells(0).Value <> "" Then
                    conexart.Open()
                    ' Without wildcards in the code, LIKE matches the code exactly; stock 10 and
                    ' quantity 3 leave 7.
                    Dim CadenaSQL As String = "UPDATE articulos SET stock = stock - @stock WHERE codigo LIKE @codigo"
                    Dim cmd As New OleDbCommand(CadenaSQL, conexart)
                    cmd.Parameters.AddWithValue("@stock", DataGridView2.Rows(c).Cells(2).Value)
                    cmd.Parameters.AddWithValue("@codigo", DataGridView2.Rows(c).Cells(0).Value)
                    cmd.ExecuteNonQuery()
                    conexart.Close()
                End If
            Next
        Catch ex As Exception
            conexart.Close()
            MsgBox("NO SE PUDO GUARDAR EL STOCK DEL ARTICULO")
        End Try
    End Function

    ''' <summary>
    ''' One history line in Historial.mdb per sold line, as CargaProvee.GuardarHistorial writes
    ''' them for a delivery. The printed sale (CajaDiaria1) writes the same lines.
    ''' </summary>
    Public Function GuardarHistorial()
        For i As Integer = 0 To 49
            ' Padding rows have an empty code, so only real lines reach the history. The "?"
            ' markers bind in AddWithValue order, and the connection is opened and closed for each
            ' line.
            If DataGridView2.Rows(i).Cells(0).Value <> "" Then
                conexhis.Open()
                Dim sql As String = "INSERT INTO varios (fecha,hora,codcli,descli,articulo,descripcion,cantidad,unitario,total,tipocomp,estado,nroletra,usuario,jornada) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                Dim cmd As New OleDbCommand(sql, conexhis)
                cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
                cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                cmd.Parameters.AddWithValue("@codcli", TextBox10.Text)
                cmd.Parameters.AddWithValue("@descli", TextBox11.Text)
                cmd.Parameters.AddWithValue("@articulo", DataGridView2.Rows(i).Cells(0).Value)
                cmd.Parameters.AddWithValue("@descripcion", DataGridView2.Rows(i).Cells(1).Value)
                cmd.Parameters.AddWithValue("@cantidad", DataGridView2.Rows(i).Cells(2).Value)
                cmd.Parameters.AddWithValue("@unitario", DataGridView2.Rows(i).Cells(3).Value)
                cmd.Parameters.AddWithValue("@total", DataGridView2.Rows(i).Cells(4).Value)
                cmd.Parameters.AddWithValue("@tipocomp", "VentaCdo")
                cmd.Parameters.AddWithValue("@estado", "Emitido")
                cmd.Parameters.AddWithValue("@nroletra", txtRemito.Text)
                cmd.Parameters.AddWithValue("@usuario", Usuario)
                cmd.Parameters.AddWithValue("@jornada", Jornada)
                cmd.ExecuteNonQuery()
                conexhis.Close()
            End If
        Next
    End Function

    ''' <summary>
    ''' Writes the same history lines as GuardarHistorial.
    ''' </summary>
    Public Function GuardarHistorialImpre()
        GuardarHistorial()
    End Function

    ''' <summary>
    ''' Charges the sale with the customer of the panel through CajaDiaria1, which also prints the
    ''' remito; btnImprimir has already padded the grid.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        CajaDiaria1.lblNombre.Text = TextBox11.Text
        CajaDiaria1.lblImporte.Text = lblTotal.Text
        CajaDiaria1.txtContado.Text = lblTotal.Text
        CajaDiaria1.MdiParent = Principal
        CajaDiaria1.Show()
    End Sub

    ''' <summary>
    ''' Adds the customer typed in the panel to Clientes.mdb with the next code, as VentaAFIP does;
    ''' the Enter then looks the new code up in TextBox10.
    ''' </summary>
    Private Sub btnAgregarCliente_Click(sender As Object, e As EventArgs) Handles btnAgregarCliente.Click
        SacarCodigoCliente()
        AgregarCliente()
        ' AgregarCliente ends by focusing TextBox10 and reloading the customer grid, so this Enter
        ' reaches the code box's handler and fills the panel from the new row.
        SendKeys.Send("{ENTER}")
    End Sub

    ''' <summary>
    ''' Takes the next code from column 15 of the grid's last row plus 1, padded to four digits: 41
    ''' gives "0042"; it depends on that last row holding the highest code.
    ''' </summary>
    Function SacarCodigoCliente()
        Dim IC As Double = DataGridView3.Rows.Count - 1
        Dim cliente As Double = DataGridView3.Rows(IC).Cells(15).Value
        TextBox10.Text = cliente + 1
        TextBox10.Text = TextBox10.Text.PadLeft(4, "0")
    End Function

    ''' <summary>
    ''' Blank fields get defaults (cuit "0", condition "CONS. FINAL", "-" for address, city and
    ''' province). The grid is reloaded so the following lookup finds the new code.
    ''' </summary>
    Function AgregarCliente()
        conexcli.Open()
        Dim CadenaSQL As String = "insert into clientes (cod_client,razon_soc,cuit,tipo_iva,domicilio,ciudad,provincia) values (@cod_client,@razon_soc,@cuit,@tipo_iva,@domicilio,@ciudad,@provincia)"
        Dim cmd As New OleDbCommand(CadenaSQL, conexcli)
        cmd.Parameters.AddWithValue("@cod_client", TextBox10.Text)
        cmd.Parameters.AddWithValue("@razon_soc", TextBox11.Text)
        If TextBox12.Text <> "" Then
            cmd.Parameters.AddWithValue("@cuit", TextBox12.Text)
        Else
            cmd.Parameters.AddWithValue("@cuit", "0")
        End If
        If ComboBox1.Text <> "" Then
            cmd.Parameters.AddWithValue("@tipo_iva", ComboBox1.Text)
        Else
            cmd.Parameters.AddWithValue("@tipo_iva", "CONS. FINAL")
        End If
        If TextBox13.Text <> "" Then
            cmd.Parameters.AddWithValue("@domicilio", TextBox13.Text)
        Else
            cmd.Parameters.AddWithValue("@domicilio", "-")
        End If
        If TextBox14.Text <> "" Then
            cmd.Parameters.AddWithValue("@ciudad", TextBox14.Text)
        Else
            cmd.Parameters.AddWithValue("@ciudad", "-")
        End If
        If TextBox15.Text <> "" Then
            cmd.Parameters.AddWithValue("@provincia", TextBox15.Text)
        Else
            cmd.Parameters.AddWithValue("@provincia", "-")
        End If
        cmd.ExecuteNonQuery()
        conexcli.Close()
        TextBox10.Select()
        DataGridView3.DataSource = CargoCliente(txtVacio.Text)
    End Function

    ''' <summary>
    ''' Prints the recalled remito again on the "Remito Interno (C)" ticket of CajaDiaria1.
    ''' </summary>
    Private Sub btnReImp_Click(sender As Object, e As EventArgs) Handles btnReImp.Click
        Dim pd As New PrintDocument()
        AddHandler pd.PrintPage, AddressOf My.Forms.CajaDiaria1.print_RemitoC
        pd.Print()
        Close()
    End Sub

    ''' <summary>
    ''' The rounding boxes: Enter takes the rounded price as the cash price (txtRedondo1) or the
    ''' CtaCte price (txtRedondo2), and moves on to that price box.
    ''' </summary>
    Private Sub txtRedondo1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRedondo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            TextBox4.Text = txtRedondo1.Text
            TextBox4.Select()
        End If
    End Sub

    Private Sub txtRedondo2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRedondo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            TextBox20.Text = txtRedondo2.Text
            TextBox20.Select()
        End If
    End Sub

    ''' <summary>
    ''' Queue a shelf label of the article just looked up: Etiquetas opens with its code
    ''' (btnEtiqueta1) or its barcode (btnEtiqueta2) and runs the lookup Enter runs there.
    ''' </summary>
    Private Sub btnEtiqueta1_Click(sender As Object, e As EventArgs) Handles btnEtiqueta1.Click
        Etiquetas.MdiParent = Principal
        Etiquetas.Show()
        ' CurrentRow is the row the last lookup made current; column 21 is the code the short
        ' lookup matches and column 17 the barcode.
        Etiquetas.TextBox1.Text = DataGridView1.CurrentRow.Cells(21).Value.ToString
        Etiquetas.TextBox1_KeyDown(Etiquetas.TextBox1, New KeyEventArgs(Keys.Enter))
    End Sub

    Private Sub btnEtiqueta2_Click(sender As Object, e As EventArgs) Handles btnEtiqueta2.Click
        Etiquetas.MdiParent = Principal
        Etiquetas.Show()
        Etiquetas.TextBox9.Text = DataGridView1.CurrentRow.Cells(17).Value.ToString
        Etiquetas.TextBox9_KeyDown(Etiquetas.TextBox9, New KeyEventArgs(Keys.Enter))
    End Sub

    Private Sub txtRemito_Click(sender As Object, e As EventArgs) Handles txtRemito.Click
        txtRemito.SelectAll()
    End Sub

    ''' <summary>
    ''' Esc opens buscaRemito. Enter with a number recalls that remito (customer and lines, padded
    ''' for a reprint); Enter on an empty box proposes the next number again.
    ''' </summary>
    Private Sub txtRemito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRemito.KeyDown
        If e.KeyCode = Keys.Escape Then
            buscaRemito.MdiParent = Principal
            buscaRemito.Show()
        End If
        If e.KeyCode = Keys.Enter Then
            If txtRemito.Text <> "" Then
                ' The grid is emptied first so recalled lines do not mix with typed ones, and
                ' padding after the load lets a reprint or resave read rows 0 to 49.
                DataGridView2.Rows.Clear()
                BlanquearArt()
                CargoRemito()
                SumarRenglones()
                MostrarNumerosFilas()
            Else
                ' An empty box gets the next free number back, and focus returns to the barcode
                ' box.
                CargoUltimoIDVenta()
                TextBox18.Select()
            End If
        End If
    End Sub

    Function CargoRemito()
        ' Pads to eight digits ("123" becomes "00000123"), the same form in which txtRemito is
        ' saved as nroletra. Header and lines are read on one open connection, the lines ordered
        ' by renglon.
        txtRemito.Text = txtRemito.Text.PadLeft(8, "0")
        conexrem.Open()
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter("SELECT * FROM remitos WHERE nroletra = ?", conexrem)
        da.SelectCommand.Parameters.AddWithValue("@nroletra", txtRemito.Text)
        da.Fill(dt)
        Dim dtArt As New DataTable
        Dim daArt As New OleDbDataAdapter("SELECT * FROM articulos WHERE nroletra = ? ORDER BY renglon", conexrem)
        daArt.SelectCommand.Parameters.AddWithValue("@nroletra", txtRemito.Text)
        daArt.Fill(dtArt)
        conexrem.Close()
        If dt.Rows.Count <> 0 Then
            TextBox10.Text = dt.Rows(0)("codcli").ToString
            TextBox11.Text = dt.Rows(0)("razonsoc").ToString
            TextBox12.Text = dt.Rows(0)("cuit").ToString
            TextBox13.Text = dt.Rows(0)("domicilio").ToString
            TextBox14.Text = dt.Rows(0)("cuidad").ToString
            TextBox15.Text = dt.Rows(0)("provincia").ToString
            ComboBox1.Text = dt.Rows(0)("tipoiva").ToString
            txtFecha.Text = Format(dt.Rows(0)("fecha"), "dd/MM/yyyy")
            For Each r As DataRow In dtArt.Rows
                ' Quantity, unit price and total are shown with two decimals; the other four
                ' columns keep their stored values.
                DataGridView2.Rows.Add(r("codigo").ToString, r("descripcion").ToString, Format(r("cantidad"), "0.00"), Format(r("unitario"), "0.00"), Format(r("total"), "0.00"), r("iva"), r("neto"), r("tasaiva"), r("totalneto"))
            Next
            ' lblTotal shows the stored header total, and the panel and reprint button appear only
            ' for a remito that exists.
            lblTotal.Text = Format(dt.Rows(0)("total"), "0.00")
            GroupBox2.Visible = True
            btnReImp.Visible = True
        Else
            ' An unknown number hides the panel and empties the box; any lines found are not
            ' shown.
            GroupBox2.Visible = False
            txtRemito.Text = ""
        End If
    End Function
End Class
