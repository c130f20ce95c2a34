' Records a supplier load: the user finds articles in the catalogue grid DataGridView1 by code or
' barcode, enters a quantity and a price, and each line goes into the unbound grid DataGridView2
' with its net and tax split worked out from the article's VAT rate. The quantity and price pass
' from MultiplicarArt to AgregarArt through shared Double fields, so the multiply step has to run
' before the add step. The supplier is looked up in DataGridView3 or created from the supplier
' panel. btnVenta pads the line grid to 50 rows, because the print and save loops read rows 0 to
' 49 by index. Saving adds each line's quantity to stock and copies its price onto the article,
' writes a header and its lines to the loads database, and writes a copy of the lines to history.
' Typing an existing number in txtRemito loads a saved load back into the same boxes so it can be
' viewed or reprinted.
Imports System.Data.OleDb

Public Class CargaProvee
    Dim l As LoginClass
    ''' <summary>
    ''' There is one connection for each database: articles, suppliers, supplier loads and history.
    ''' Each method opens the connection it needs, runs its commands and closes it before returning,
    ''' so one method must finish with a connection before the next one opens it.
    ''' </summary>
    Dim conexart As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=<password>")
    Dim conexpro As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Proveedores.mdb;Jet OLEDB:Database Password = <password>")
    Dim conexfac As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\FacturasPro.mdb;Jet OLEDB:Database Password=<password>")
    Dim conexhis As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Historial.mdb;Jet OLEDB:Database Password=<password>")
    ''' <summary>
    ''' This state is shared by the entry steps. MultiplicarArt or MultiplicarArt1 sets cantidad,
    ''' precioconiva and totalconiva, and AgregarArt or AgregarArt1 reads them to work out the net
    ''' and tax values of the line.
    ''' </summary>
    Dim cantidad, unitarioconiva, precioconiva, iva, unitariosiniva, preciosiniva, ivaunitario, totalconiva, totalsiniva, ivatotal As Double
    Dim iva10, iva10tot, neto10, iva21, iva21tot, neto21, BaseImp105, Importe105, BaseImp21, Importe21 As Double

    ''' <summary>
    ''' Arrow Down and Arrow Up move focus forward and back by sending Tab and Shift+Tab. Marking
    ''' the key handled keeps the arrow from also acting on the focused control.
    ''' </summary>
    Private Sub CargaProvee_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode
            Case Keys.Down
                e.Handled = True
                SendKeys.Send("{TAB}")
            Case Keys.Up
                e.Handled = True
                SendKeys.Send("+{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Sets up the screen in a fixed order. It loads the article and supplier tables, builds the
    ''' nine line columns, clears the entry boxes, fills the VAT categories and proposes the next
    ''' load number. Finally it hides the admin buttons.
    ''' </summary>
    Private Sub CargaProvee_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TextBox11.CharacterCasing = CharacterCasing.Upper
        TextBox13.CharacterCasing = CharacterCasing.Upper
        TextBox14.CharacterCasing = CharacterCasing.Upper
        TextBox15.CharacterCasing = CharacterCasing.Upper
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 20)

        ' Both tables are loaded once, and the code and barcode lookups scan these grids rather
        ' than the database. Rows added to the database later are only seen after the grid is
        ' reloaded, as Button5, Button6 and btnAgregarCliente do.
        DataGridView1.DataSource = CargoArticulos(txtFecha.Text)
        DataGridView3.DataSource = CargoCliente(TextBox10.Text)
        ' The date is kept as dd/MM/yyyy text. GuardarCargaProvee parses it with CDate for the
        ' month name, and the header and line rows store it as it stands.
        txtFecha.Text = (Date.Now.ToString("dd/MM/yyyy"))

        TextBox18.Select()
        DataGridView2.Font = New Font("Microsoft Sans Serif", 10)
        Dim dgvc1 As New DataGridViewTextBoxColumn
        Dim dgvc2 As New DataGridViewTextBoxColumn
        Dim dgvc3 As New DataGridViewTextBoxColumn
        Dim dgvc4 As New DataGridViewTextBoxColumn
        Dim dgvc5 As New DataGridViewTextBoxColumn
        Dim dgvc6 As New DataGridViewTextBoxColumn
        Dim dgvc7 As New DataGridViewTextBoxColumn
        Dim dgvc8 As New DataGridViewTextBoxColumn
        Dim dgvc9 As New DataGridViewTextBoxColumn

        ' The column order fixes the cell indexes used everywhere else: 0 code, 1 description, 2
        ' quantity, 3 unit price, 4 total, 5 tax amount, 6 net unit price, 7 rate and 8 net total.
        ' AgregarArt, SumarGrilla, the print page and the save loops all read cells by these
        ' numbers.
        dgvc1.Name = "Articulo"
        DataGridView2.Columns.Add(dgvc1)
        dgvc2.Name = "Descripcion"
        DataGridView2.Columns.Add(dgvc2)
        dgvc3.Name = "Cantidad"
        DataGridView2.Columns.Add(dgvc3)
        dgvc4.Name = "Unitario"
        DataGridView2.Columns.Add(dgvc4)
        dgvc5.Name = "Total"
        DataGridView2.Columns.Add(dgvc5)
        dgvc6.Name = "iva"
        DataGridView2.Columns.Add(dgvc6)
        dgvc7.Name = "neto"
        DataGridView2.Columns.Add(dgvc7)
        dgvc8.Name = "tasaiva"
        DataGridView2.Columns.Add(dgvc8)
        dgvc9.Name = "totalneto"
        DataGridView2.Columns.Add(dgvc9)
        ' Widths are set only for the first five columns; the tax columns keep the default width.
        DataGridView2.Columns(0).Width = 83
        DataGridView2.Columns(1).Width = 290
        DataGridView2.Columns(2).Width = 120
        DataGridView2.Columns(3).Width = 120
        DataGridView2.Columns(4).Width = 120
        BlanquearArt()
        CargoIVA()
        ' Proposes the number of the next load into txtRemito; the header and line rows are saved
        ' under this number.
        CargoUltimoIDFacPro()
        ' The VAT rate starts at 0 until an article lookup sets it.
        TextBox9.Text = 0
        OcultoMenus()
    End Sub

    Function CargoUltimoIDFacPro()
        Dim resultado As String = ""
        Dim buscaUltimoID As String = "SELECT MAX(ID)FROM remitos"
        conexfac.Open()
        Dim cmd As New OleDbCommand(buscaUltimoID, conexfac)
        Dim dr As OleDbDataReader = cmd.ExecuteReader()
        If dr.Read() Then
            ' Val turns the maximum into a number (0 for an empty table), so a maximum of 41 becomes
            ' 42, which the function pads to "00000042". This number is stored as nroletra on the
            ' header and its lines.
            resultado = Val(dr(0).ToString()) + 1
        End If
        dr.Close()
        conexfac.Close()
        txtRemito.Text = resultado.PadLeft(8, "0")
    End Function

    ''' <summary>
    ''' Adds the five VAT categories the supplier combo offers. It runs once from Load; a second
    ''' call would list every entry twice.
    ''' </summary>
    Function CargoIVA()

        ComboBox1.Items.Add("RESP. INSCRIPTO")
        ComboBox1.Items.Add("RESP. NO INSCR.")
        ComboBox1.Items.Add("MONOTRIBUTO")
        ComboBox1.Items.Add("CONS. FINAL")
        ComboBox1.Items.Add("EXENTO")

    End Function

    ''' <summary>
    ''' Returns the whole articulos table for DataGridView1. The lookups read that grid by column
    ''' index, so the column order of the table decides which cell feeds which entry box.
    ''' </summary>
    Function CargoArticulos(ByVal busqueda As String) As DataTable
        conexart.Open()
        Dim rta As New DataTable
        ' The pattern "%%" returns every article with a non-null description, as the other
        ' screens do with their empty txtVacio; the argument is not used.
        Dim da As New OleDbDataAdapter("SELECT * FROM articulos WHERE descripcion LIKE @descripcion", conexart)
        da.SelectCommand.Parameters.AddWithValue("@descripcion", "%%")
        da.Fill(rta)
        conexart.Close()
        Return rta
    End Function

    ''' <summary>
    ''' Returns every supplier whose cod_client is not null, for DataGridView3. As in
    ''' CargoArticulos, the argument does not filter the query.
    ''' </summary>
    Function CargoCliente(ByVal busqueda As String) As DataTable
        conexpro.Open()
        Dim rta As New DataTable
        Dim da As New OleDbDataAdapter("SELECT * FROM clientes WHERE cod_client LIKE @cod_client", conexpro)
        da.SelectCommand.Parameters.AddWithValue("@cod_client", "%%")
        da.Fill(rta)
        conexpro.Close()
        Return rta
    End Function

    ''' <summary>
    ''' Escape sets the shared dondeBuscaArticulo to this form's name and opens the article search.
    ''' Enter looks the typed code up in column 21 of the catalogue grid.
    ''' </summary>
    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode = Keys.Escape Then
            dondeBuscaArticulo = "CargaProvee"
            buscaArticulo.Show()
        End If
        If e.KeyCode = Keys.Enter Then ' se trae los datos del articulo
            ' This is a linear scan in which the first matching row wins. If nothing matches, the
            ' boxes keep whatever they held.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1 'se fija si lo encuentra en la tabla
                If DataGridView1.Rows(i).Cells(21).Value.ToString = TextBox2.Text Then 'si lo encuentra le trae los datos
                    DataGridView1.CurrentCell = DataGridView1(0, i)
                    TextBox18.Text = DataGridView1.Rows(i).Cells(17).Value
                    TextBox4.Text = Format(DataGridView1.Rows(i).Cells(13).Value, "0.00")
                    TextBox20.Text = Format(DataGridView1.Rows(i).Cells(16).Value, "0.00")
                    TextBox7.Text = DataGridView1.Rows(i).Cells(0).Value
                    TextBox6.Text = DataGridView1.Rows(i).Cells(18).Value
                    ' An article with no rate of its own is treated as 21.
                    If DataGridView1.Rows(i).Cells(12).Value.ToString <> "" Then 'verificamos que el iva no este vacio
                        TextBox9.Text = DataGridView1.Rows(i).Cells(12).Value
                    Else
                        TextBox9.Text = 21
                    End If
                    ' The quantity is preset to 1, so pressing Enter straight away in the quantity
                    ' box adds one unit.
                    TextBox3.Text = "1"
                    TextBox3.Select()
                    Exit For
                End If
            Next
            ' For the code "00100", focus moves to the description box with its text selected, so
            ' it can be typed over.
            If TextBox2.Text = "00100" Then '<---trato especial
                TextBox7.Select()
                TextBox7.SelectAll()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter in the quantity box works out the line total and then moves to the price box, where
    ''' the next Enter adds the line.
    ''' </summary>
    Private Sub TextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox3.KeyDown

        If e.KeyCode = Keys.Enter Then
            MultiplicarArt() 'se realiza el calculo
            TextBox4.Select()
        End If

    End Sub

    ''' <summary>
    ''' Computes the gross line total into the shared fields and TextBox5. For example, a quantity
    ''' of 3 at 40.50 gives 121.50. The number is formatted with the current culture's decimal
    ''' separator, which the KeyPress handlers also produce by turning "." into ",".
    ''' </summary>
    Function MultiplicarArt()
        If TextBox3.Text <> "" Then 'verificamos que la cantidad no este vacio
            ' If the text does not parse, TryParse leaves cantidad at 0.
            Double.TryParse(TextBox3.Text, cantidad)
        Else
            ' An empty quantity becomes 1, both in the box and in the shared field.
            TextBox3.Text = 1
            cantidad = 1
        End If

        If TextBox4.Text <> "" Then 'verificamos que el precio no este vacio
            Double.TryParse(TextBox4.Text, precioconiva)
        Else
            precioconiva = 0
        End If

        totalconiva = cantidad * precioconiva
        TextBox5.Text = Format(totalconiva, "0.00")
    End Function

    Function MultiplicarArt1()
        ' Uses the P2 price. An empty or invalid quantity or price counts as 0.
        Double.TryParse(TextBox3.Text, cantidad)
        Double.TryParse(TextBox20.Text, precioconiva)
        totalconiva = cantidad * precioconiva
        TextBox5.Text = Format(totalconiva, "0.00")
    End Function

    ''' <summary>
    ''' Clears the article boxes and the total label. The rate in TextBox9 is not cleared, so it
    ''' carries over until the next lookup replaces it.
    ''' </summary>
    Function BlanquearArt()
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox18.Text = ""
        TextBox20.Text = ""
        lblTotal.Text = ""
    End Function

    ''' <summary>
    ''' Adds up the Total column over every row. A blank cell, such as one in a padding row, counts
    ''' as 0, so two lines of 121.50 and 60.50 show 182.00.
    ''' </summary>
    Function SumarGrilla()
        Dim sumando As Double = 0
        Dim sumador As Double = 0

        For i As Integer = 0 To DataGridView2.Rows.Count - 1
            sumando = DataGridView2.Rows(i).Cells(4).Value
            sumador = sumador + sumando
        Next
        lblTotal.Text = Format(sumador, "0.00")
    End Function

    ''' <summary>
    ''' Adds the line priced with the P1 price from TextBox4. It must run after MultiplicarArt,
    ''' whose shared fields it reads.
    ''' </summary>
    Function AgregarArt()
        Double.TryParse(TextBox9.Text, iva)
        ' Format rounds to two decimals before the text is stored back as a Double. For example, 2
        ' units at 60.50 with a rate of 21 give a totalconiva of 121.00, so totalsiniva is 121 /
        ' 1.21 = 100.00 and ivatotal is 21.00. A rate of 0 leaves the net equal to the gross.
        totalsiniva = Format(totalconiva / ((iva / 100) + 1), "0.00")
        ivatotal = totalconiva - totalsiniva
        ' Net unit price on the same formula: 60.50 at 21 gives 50.00, and ivaunitario, two lines
        ' below, gives 10.50.
        unitariosiniva = Format(precioconiva / ((iva / 100) + 1), "0.00")
        preciosiniva = cantidad * unitariosiniva
        ivaunitario = Format(precioconiva - (precioconiva / ((iva / 100) + 1)), "0.00")
        ' Quantity, unit price and total go in as the text of their boxes, while the tax, net and
        ' rate values go in as numbers. The values follow the nine column indexes set up in Load.
        DataGridView2.Rows.Add(TextBox2.Text, TextBox7.Text, TextBox3.Text, TextBox4.Text, TextBox5.Text, ivatotal, unitariosiniva, iva, totalsiniva)
        Return Nothing
    End Function

    ''' <summary>
    ''' Does the same as AgregarArt, except that the unit price column takes the P2 price from
    ''' TextBox20, so the saved cost and prices come from P2.
    ''' </summary>
    Function AgregarArt1()
        Double.TryParse(TextBox9.Text, iva)
        totalsiniva = Format(totalconiva / ((iva / 100) + 1), "0.00")
        ivatotal = totalconiva - totalsiniva
        unitariosiniva = Format(precioconiva / ((iva / 100) + 1), "0.00")
        preciosiniva = cantidad * unitariosiniva
        ivaunitario = Format(precioconiva - (precioconiva / ((iva / 100) + 1)), "0.00")
        DataGridView2.Rows.Add(TextBox2.Text, TextBox7.Text, TextBox3.Text, TextBox20.Text, TextBox5.Text, ivatotal, unitariosiniva, iva, totalsiniva)
        Return Nothing
    End Function

    ''' <summary>
    ''' Rows.Count includes any blank row at the end of the grid, and lines are added only while the
    ''' count is at most 50. The order of steps matters. Multiplying fills the shared fields that
    ''' the add step reads, and clearing comes after the add because the add reads the boxes.
    ''' Summing comes last because clearing empties lblTotal.
    ''' </summary>
    Private Sub TextBox4_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If DataGridView2.Rows.Count <= 50 Then
                MultiplicarArt() 'se realiza el calculo
                AgregarArt() 'se agrega el articulo a la grilla
                BlanquearArt()
                SumarGrilla()
                TextBox18.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the same sequence as the P1 price box, but using the P2 price; focus then returns to
    ''' the article code box.
    ''' </summary>
    Private Sub TextBox20_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox20.KeyDown
        If e.KeyCode = Keys.Enter Then
            If DataGridView2.Rows.Count <= 50 Then
                MultiplicarArt1() 'se realiza el calculo
                AgregarArt1() 'se agrega el articulo a la grilla
                BlanquearArt()
                SumarGrilla()
                TextBox2.Select()

            End If
        End If
    End Sub

    Private Sub DataGridView2_RowStateChanged(sender As Object, e As DataGridViewRowStateChangedEventArgs)
        SumarGrilla()
    End Sub

    ''' <summary>
    ''' Escape opens the supplier search after setting dondeBuscaProveedor. Enter pads the code and
    ''' fills the supplier boxes from the first row whose cell 16 matches.
    ''' </summary>
    Friend Sub TextBox10_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox10.KeyDown
        If e.KeyCode = Keys.Escape Then
            dondeBuscaProveedor = "CargaProvee"
            buscaProveedor.Show()
        End If
        If e.KeyCode = Keys.Return Then
            ' The code is padded to four digits before the comparison, so typing "7" looks up
            ' "0007".
            TextBox10.Text = TextBox10.Text.PadLeft(4, "0")
            For i As Integer = 0 To DataGridView3.Rows.Count - 1 'se fija si lo encuentra en la tabla
                If DataGridView3.Rows(i).Cells(16).Value = TextBox10.Text Then 'si lo encuentra le trae los datos
                    DataGridView3.CurrentCell = DataGridView3(16, i)
                    TextBox11.Text = DataGridView3.Rows(i).Cells(0).Value
                    TextBox12.Text = DataGridView3.Rows(i).Cells(1).Value
                    TextBox13.Text = DataGridView3.Rows(i).Cells(3).Value
                    TextBox14.Text = DataGridView3.Rows(i).Cells(4).Value
                    TextBox15.Text = DataGridView3.Rows(i).Cells(6).Value
                    TextBox8.Text = DataGridView3.Rows(i).Cells(14).Value
                    ComboBox1.Text = DataGridView3.Rows(i).Cells(2).Value

                    TextBox11.Select()
                    Exit For
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Opens the supplier search, setting dondeBuscaProveedor first, as the Escape key in TextBox10
    ''' does.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        dondeBuscaProveedor = "CargaProvee"

        buscaProveedor.Show()
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Updates the article whose barcode is in TextBox18. It stamps today's date as dd/MM/yyyy text
    ''' and sets neto1 and neto2 from the two price boxes.
    ''' </summary>
    Function ActualizarArticulo()
        conexart.Open()
        Dim actualizaArt As String
        actualizaArt = "UPDATE articulos SET codbarra = @codbarra ," & _
                                            "fechaact = @fechaact ," & _
                                            "neto1 = @neto1 ," & _
                                            "neto2 = @neto2 " & _
                       "WHERE codbarra = @codbarra"
        Dim cmd As OleDbCommand = New OleDbCommand(actualizaArt, conexart)
        cmd.Parameters.AddWithValue("@codbarra", TextBox18.Text)
        cmd.Parameters.AddWithValue("@fechaact", Date.Now.ToString("dd/MM/yyyy"))
        cmd.Parameters.AddWithValue("@neto1", TextBox4.Text)
        cmd.Parameters.AddWithValue("@neto2", TextBox20.Text)
        cmd.ExecuteNonQuery()
        conexart.Close()
    End Function

    ''' <summary>
    ''' Inserts the article typed in the boxes, using 0 for an empty stock or price. It then reloads
    ''' the catalogue grid, so the next SacarCodigoArticulo sees the new highest code.
    ''' </summary>
    Function AgregarArticuloNuevo()
        conexart.Open()
        Dim agregoArt As String
        agregoArt = "insert into articulos (cod_art,codbarra,descripcion,stock,fechaact,neto1) " & _
                                  "values (@cod_art,@codbarra,@descripcion,@stock,@fechaact,@neto1)"
        Dim cmd As OleDbCommand = New OleDbCommand(agregoArt, conexart)
        cmd.Parameters.AddWithValue("@cod_art", TextBox2.Text)
        cmd.Parameters.AddWithValue("@codbarra", TextBox18.Text)
        cmd.Parameters.AddWithValue("@descripcion", TextBox7.Text)
        If TextBox6.Text <> "" Then
            cmd.Parameters.AddWithValue("@stock", TextBox6.Text)
        Else
            cmd.Parameters.AddWithValue("@stock", 0)
        End If
        cmd.Parameters.AddWithValue("@fechaact", Date.Now.ToString("dd/MM/yyyy"))
        If TextBox4.Text <> "" Then
            cmd.Parameters.AddWithValue("@neto1", TextBox4.Text)
        Else
            cmd.Parameters.AddWithValue("@neto1", 0)
        End If

        cmd.ExecuteNonQuery()
        conexart.Close()
        TextBox4.Select()
        DataGridView1.DataSource = CargoArticulos(txtFecha.Text)
        Return Nothing
    End Function

    ''' <summary>
    ''' For each index from 0 to 49 whose first cell is empty, it appends one blank row. Starting
    ''' from a blank row after the last line, the grid therefore grows until index 49 exists, which
    ''' the print and save loops need because they read rows 0 to 49 by index.
    ''' </summary>
    Function SumarRenglones()
        Dim acum As Integer = 0
        While acum < 50
            If DataGridView2.Rows(acum).Cells(0).Value = Nothing Then
                DataGridView2.Rows.Add("")
            End If
            acum = acum + 1
        End While
        Return Nothing
    End Function

    ''' <summary>
    ''' Removes the rows whose description is empty, undoing the padding added by SumarRenglones. It
    ''' walks backwards so that a removal does not shift rows it has not yet visited, and it leaves
    ''' the grid's new-entry row alone.
    ''' </summary>
    Function RestarRenglones()
        For i As Integer = Me.DataGridView2.Rows.Count - 1 To 0 Step -1
            Dim row As DataGridViewRow = Me.DataGridView2.Rows(i)

            If row.Cells(1).Value = Nothing Then
                If Not row.IsNewRow Then
                    DataGridView2.Rows.Remove(row)
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens the article search as a child window of Principal, after setting dondeBuscaArticulo.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dondeBuscaArticulo = "CargaProvee"
        buscaArticulo.MdiParent = Principal
        buscaArticulo.Show()
    End Sub

    ''' <summary>
    ''' After the update, the catalogue grid is reloaded so that later lookups show the new prices.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click 'actualiza los precios en la BD Local
        ActualizarArticulo()
        DataGridView1.DataSource = CargoArticulos(TextBox11.Text)
        TextBox4.Select()
        TextBox4.SelectAll()

    End Sub

    ''' <summary>
    ''' The new code and barcode have to be filled in before the insert reads them from TextBox2 and
    ''' TextBox18.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        SacarCodigoArticulo()
        AgregarArticuloNuevo()
        DataGridView1.DataSource = CargoArticulos(TextBox11.Text)
    End Sub

    Function SacarCodigoArticulo()
        ' The next article code is the highest cell 20 of the grid plus one, padded to 5. When no
        ' barcode was typed, the barcode takes the same value.
        Dim valor1 As Double = DataGridView1.Rows.Cast(Of DataGridViewRow).Max(Function(r) CDbl(r.Cells(20).Value)) 'toma el mayor valor
        ' For example, if the highest value in cell 20 is 317, TextBox2 becomes "00318".
        TextBox2.Text = (valor1 + 1)
        TextBox2.Text = TextBox2.Text.PadLeft(5, "0")
        If TextBox18.Text = "" Then
            TextBox18.Text = TextBox2.Text.PadLeft(5, "0")
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Closes the supplier panel and removes the padding rows, so entry can go on with the grid as
    ''' it was.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        GroupBox2.Visible = False
        RestarRenglones()
        TextBox18.Select()
        TextBox18.SelectAll()
    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        'sirve para que la letra la ponga automaticamente en mayuscula en el Textbox
        TextBox7.Text = UCase(TextBox7.Text)
        Dim intLen As Integer = Len(TextBox7.Text)
        ' Assigning Text moves the caret to the start, so it is put back at the end for the next
        ' keystroke.
        TextBox7.SelectionStart = intLen
    End Sub
    ''' <summary>
    ''' Enter in the description box moves on to the price box, so a renamed line can be priced and
    ''' added.
    ''' </summary>
    Private Sub TextBox7_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox7.KeyDown
        If e.KeyCode = Keys.Enter Then
            TextBox4.Select()
            TextBox4.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Any removal of line rows, such as deleting one in the grid, recomputes the total.
    ''' </summary>
    Private Sub DataGridView2_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView2.RowsRemoved
        SumarGrilla()
    End Sub

    ''' <summary>
    ''' Enter in the rate box presets the quantity to 1 and moves to the quantity box.
    ''' </summary>
    Private Sub TextBox9_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox9.KeyDown
        If e.KeyCode = Keys.Enter Then
            TextBox3.Text = "1" 'ponemos 1 para que vaya a parar a la cantidad
            TextBox3.Select()
        End If
    End Sub

    ''' <summary>
    ''' Escape opens the article search. Enter looks the article up in the catalogue grid and fills
    ''' the entry boxes, and an empty box sends focus to btnVenta to finish the load.
    ''' </summary>
    Friend Sub TextBox18_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox18.KeyDown

        If e.KeyCode = Keys.Escape Then
            dondeBuscaArticulo = "CargaProvee"
            buscaArticulo.Show()
        End If
        If e.KeyCode = Keys.Enter Then
            If TextBox18.Text <> "" Then 'verifica q tenga codigo el articulo
                ' Text longer than five characters is matched as a barcode against column 17.
                ' Shorter text is padded and matched as a code against column 21, so "42" looks up
                ' "00042".
                If TextBox18.TextLength > 5 Then
                    For i As Integer = 0 To DataGridView1.Rows.Count - 1 'se fija si lo encuentra en la tabla
                        If DataGridView1.Rows(i).Cells(17).Value.ToString = TextBox18.Text Then 'si lo encuentra le trae los datos
                            DataGridView1.CurrentCell = DataGridView1(17, i)
                            TextBox2.Text = DataGridView1.Rows(i).Cells(20).Value.ToString
                            ' A blank price cell puts 0 in the box rather than a formatted value.
                            If DataGridView1.Rows(i).Cells(13).Value.ToString <> "" Then
                                TextBox4.Text = Format(DataGridView1.Rows(i).Cells(13).Value, "0.00")
                            Else
                                TextBox4.Text = 0
                            End If
                            If DataGridView1.Rows(i).Cells(16).Value.ToString <> "" Then
                                TextBox20.Text = Format(DataGridView1.Rows(i).Cells(16).Value, "0.00")
                            Else
                                TextBox20.Text = 0
                            End If

                            TextBox7.Text = DataGridView1.Rows(i).Cells(0).Value.ToString
                            TextBox6.Text = DataGridView1.Rows(i).Cells(18).Value
                            If DataGridView1.Rows(i).Cells(12).Value.ToString <> "" Then 'verificamos que el iva no este vacio
                                TextBox9.Text = DataGridView1.Rows(i).Cells(12).Value
                            Else
                                TextBox9.Text = 21
                            End If
                            TextBox3.Text = "1"
                            TextBox3.Select()
                            Exit For
                        End If
                    Next
                Else 'se busca con el codigo
                    TextBox18.Text = TextBox18.Text.PadLeft(5, "0")
                    For i As Integer = 0 To DataGridView1.Rows.Count - 1 'se fija si lo encuentra en la tabla
                        If DataGridView1.Rows(i).Cells(21).Value.ToString = TextBox18.Text Then 'si lo encuentra le trae los datos
                            DataGridView1.CurrentCell = DataGridView1(17, i)
                            TextBox2.Text = DataGridView1.Rows(i).Cells(20).Value.ToString
                            If DataGridView1.Rows(i).Cells(13).Value.ToString <> "" Then
                                TextBox4.Text = Format(DataGridView1.Rows(i).Cells(13).Value, "0.00")
                            Else
                                TextBox4.Text = 0
                            End If
                            If DataGridView1.Rows(i).Cells(16).Value.ToString <> "" Then
                                TextBox20.Text = Format(DataGridView1.Rows(i).Cells(16).Value, "0.00")
                            Else
                                TextBox20.Text = 0
                            End If
                            TextBox7.Text = DataGridView1.Rows(i).Cells(0).Value.ToString
                            TextBox6.Text = DataGridView1.Rows(i).Cells(18).Value
                            If DataGridView1.Rows(i).Cells(12).Value.ToString <> "" Then 'verificamos que el iva no este vacio
                                TextBox9.Text = DataGridView1.Rows(i).Cells(12).Value
                            Else
                                TextBox9.Text = 21
                            End If
                            TextBox3.Text = "1"
                            TextBox3.Select()
                            Exit For
                        End If
                    Next
                End If
            Else '<----- va al boton Guardar
                ' An empty box means entry is finished, so focus goes to the button that pads the
                ' grid and opens the supplier panel.
                btnVenta.Select()
            End If
        End If
    End Sub

    Private Sub TextBox2_Enter(sender As Object, e As EventArgs) Handles TextBox2.Enter
        'le ponemos esto para cuando entre le ponemos un color y cuando salga lo sacamos.
        TextBox2.BackColor = Color.Orange
    End Sub

    Private Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        TextBox2.BackColor = Color.White
    End Sub

    Private Sub TextBox3_Enter(sender As Object, e As EventArgs) Handles TextBox3.Enter
        TextBox3.BackColor = Color.Orange
    End Sub

    Private Sub TextBox3_Leave(sender As Object, e As EventArgs) Handles TextBox3.Leave
        TextBox3.BackColor = Color.White
    End Sub

    Private Sub TextBox4_Enter(sender As Object, e As EventArgs) Handles TextBox4.Enter
        TextBox4.BackColor = Color.Orange
    End Sub

    Private Sub TextBox4_Leave(sender As Object, e As EventArgs) Handles TextBox4.Leave
        TextBox4.BackColor = Color.White
    End Sub

    Private Sub TextBox5_Enter(sender As Object, e As EventArgs) Handles TextBox5.Enter
        TextBox5.BackColor = Color.Orange
    End Sub

    Private Sub TextBox5_Leave(sender As Object, e As EventArgs) Handles TextBox5.Leave
        TextBox5.BackColor = Color.White
    End Sub

    Private Sub TextBox6_Enter(sender As Object, e As EventArgs) Handles TextBox6.Enter
        TextBox6.BackColor = Color.Orange
    End Sub

    Private Sub TextBox6_Leave(sender As Object, e As EventArgs) Handles TextBox6.Leave
        TextBox6.BackColor = Color.White
    End Sub

    Private Sub TextBox7_Enter(sender As Object, e As EventArgs) Handles TextBox7.Enter
        TextBox7.BackColor = Color.Orange
    End Sub

    Private Sub TextBox7_Leave(sender As Object, e As EventArgs) Handles TextBox7.Leave
        TextBox7.BackColor = Color.White
    End Sub

    Private Sub TextBox9_Enter(sender As Object, e As EventArgs) Handles TextBox9.Enter
        TextBox9.BackColor = Color.Orange
    End Sub

    Private Sub TextBox9_Leave(sender As Object, e As EventArgs) Handles TextBox9.Leave
        TextBox9.BackColor = Color.White
    End Sub

    Private Sub TextBox18_Enter(sender As Object, e As EventArgs) Handles TextBox18.Enter
        TextBox18.BackColor = Color.Orange
    End Sub

    Private Sub TextBox18_Leave(sender As Object, e As EventArgs) Handles TextBox18.Leave
        TextBox18.BackColor = Color.White
    End Sub

    Private Sub TextBox20_Enter(sender As Object, e As EventArgs) Handles TextBox20.Enter
        TextBox20.BackColor = Color.Orange
    End Sub

    Private Sub TextBox20_Leave(sender As Object, e As EventArgs) Handles TextBox20.Leave
        TextBox20.BackColor = Color.White
    End Sub
#Region "Impresiones"
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The reprint of a recalled load, drawn as the counter tickets are: number, date, the
    ''' supplier boxes, then rows 0 to 49 of the grid (btnReImp pads it first) and the total.
    ''' </summary>
    Private Sub HojaImpresion_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs) Handles HojaImpresion.PrintPage
        ' The layout grows downward by moving y after each line it draws. Only this one page is
        ' drawn, because HasMorePages is never set.
        Dim fuente As New Font("Consolas", 8)
        Dim fuente1 As New Font("Arial", 10, FontStyle.Bold)
        Dim fuente3 As New Font("Arial", 12, FontStyle.Bold)
        Dim y As Integer = 0
        e.Graphics.DrawString("Carga Proveedor", fuente3, Brushes.Black, 10, y)
        y = y + 20
        e.Graphics.DrawString("Numero: " + txtRemito.Text, fuente, Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString("Fecha: " + txtFecha.Text, fuente, Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)
        y = y + 20
        e.Graphics.DrawString(TextBox11.Text, fuente, Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(TextBox12.Text, fuente, Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(ComboBox1.Text, fuente, Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(TextBox13.Text, fuente, Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(TextBox14.Text + " - " + TextBox15.Text, fuente, Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)
        y = y + 5
        ' Rows 0 to 49 are read by index. In VB an empty cell compares equal to "", so blank and
        ' padding rows are skipped.
        For i As Integer = 0 To 49
            If DataGridView2.Rows(i).Cells(0).Value <> "" Then
                y = y + 15
                ' Each line takes two print lines: "quantity x unit =" with the total at x 240 on
                ' the same line, then the description underneath.
                e.Graphics.DrawString(DataGridView2.Rows(i).Cells(2).Value & " x " & DataGridView2.Rows(i).Cells(3).Value & " = ", fuente, Brushes.Black, 0, y)
                e.Graphics.DrawString(DataGridView2.Rows(i).Cells(4).Value, fuente, Brushes.Black, 240, y)
                y = y + 15
                e.Graphics.DrawString(DataGridView2.Rows(i).Cells(1).Value, fuente, Brushes.Black, 0, y)
            End If
        Next
        y = y + 20
        e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)
        y = y + 30
        ' The total printed is the one in lblTotal, which CargoFacturas fills from the saved
        ' header.
        e.Graphics.DrawString("TOTAL $ " + lblTotal.Text, fuente3, Brushes.Black, 60, y)
    End Sub

#End Region

    ''' <summary>
    ''' Opens the saved-load search as a child window of Principal.
    ''' </summary>
    Private Sub btnBuscaRem_Click(sender As Object, e As EventArgs) Handles btnBuscaRem.Click
        buscaRemito.MdiParent = Principal
        buscaRemito.Show()
    End Sub

    ''' <summary>
    ''' Writes one history row for each grid row that has a code. The rows use supplier code "0" and
    ''' the name "CARGA PROV", and carry tipocomp "CargaPro", while the loads tables store
    ''' "CargaProv".
    ''' </summary>
    Function GuardarHistorial()
        For i As Integer = 0 To 49
            If DataGridView2.Rows(i).Cells(0).Value <> "" Then 'verifica q tenga codigo el articulo
                conexhis.Open()
                Dim guardoFNL As String
                guardoFNL = "INSERT INTO varios (fecha,hora,codcli,descli,articulo,descripcion,cantidad,unitario,total,tipocomp,estado,nroletra,usuario,jornada) VALUES (@fecha,@hora,@codcli,@descli,@articulo,@descripcion,@cantidad,@unitario,@total,@tipocomp,@estado,@nroletra,@usuario,@jornada)"
                Dim cmd As OleDbCommand = New OleDbCommand(guardoFNL, conexhis)
                cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
                cmd.Parameters.AddWithValue("@hora", Date.Now.ToString("HH:mm:ss"))
                cmd.Parameters.AddWithValue("@codcli", "0")
                cmd.Parameters.AddWithValue("@descli", "CARGA PROV")
                cmd.Parameters.AddWithValue("@articulo", DataGridView2.Rows(i).Cells(0).Value)
                cmd.Parameters.AddWithValue("@descripcion", DataGridView2.Rows(i).Cells(1).Value)
                cmd.Parameters.AddWithValue("@cantidad", DataGridView2.Rows(i).Cells(2).Value)
                cmd.Parameters.AddWithValue("@unitario", DataGridView2.Rows(i).Cells(3).Value)
                cmd.Parameters.AddWithValue("@total", DataGridView2.Rows(i).Cells(4).Value)

                cmd.Parameters.AddWithValue("@tipocomp", "CargaPro")
                cmd.Parameters.AddWithValue("@estado", "Emitido")

                ' The history number comes from the shared NumeroComprobante, or "0" when it is
                ' empty, rather than from txtRemito.
                If NumeroComprobante <> "" Then
                    cmd.Parameters.AddWithValue("@nroletra", NumeroComprobante)
                Else
                    cmd.Parameters.AddWithValue("@nroletra", "0")
                End If
                cmd.Parameters.AddWithValue("@usuario", Usuario)
                cmd.Parameters.AddWithValue("@jornada", Jornada)
                ' ExecuteScalar runs the insert. The connection is opened and closed once per row.
                Dim identity As Integer = cmd.ExecuteScalar()

                conexhis.Close()
            End If

        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Turns "." into "," and blocks everything except digits, the comma, control keys and Enter.
    ''' For example, typing "12.5" gives "12,5".
    ''' </summary>
    Private Sub TextBox18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox18.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = "," Then
            e.Handled = False
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Creates a supplier from the panel boxes under the next free code and reloads the supplier
    ''' grid.
    ''' </summary>
    Private Sub btnAgregarCliente_Click(sender As Object, e As EventArgs) Handles btnAgregarCliente.Click
        SacarCodigoCliente()
        AgregarCliente()
        DataGridView3.DataSource = CargoCliente(TextBox10.Text)
        ' AgregarCliente leaves focus on TextBox10, so the simulated Enter runs TextBox10_KeyDown
        ' against the reloaded grid and fills the boxes from the new row.
        SendKeys.Send("{ENTER}")

    End Sub

    Function SacarCodigoCliente()
        'el cod cliente se genera desde el alta cliente.
        Dim valor1 As Double = DataGridView3.Rows.Cast(Of DataGridViewRow).Max(Function(r) CDbl(r.Cells(15).Value)) 'toma el mayor valor
        ' The next provider code is the highest code of the grid plus one, padded to 4: 117 becomes
        ' "0118".
        TextBox10.Text = (valor1 + 1)
        TextBox10.Text = TextBox10.Text.PadLeft(4, "0")
        Return Nothing
    End Function

    ''' <summary>
    ''' Inserts the supplier from the panel boxes. An empty CUIT becomes "0", an empty VAT category
    ''' becomes "CONS. FINAL", and an empty address, city or province becomes "-". OleDb fills the
    ''' placeholders in the order the parameters are added, so the Add calls follow the order in the
    ''' SQL.
    ''' </summary>
    Function AgregarCliente()  'seccion agregar cliente
        conexpro.Open()
        Dim agregoCli As String
        agregoCli = "insert into clientes (cod_client,razon_soc,cuit,tipo_iva,domicilio,ciudad,provincia) values (@cod_client,@razon_soc,@cuit,@tipo_iva,@domicilio,@ciudad,@provincia)"
        Dim cmd As OleDbCommand = New OleDbCommand(agregoCli, conexpro)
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
        conexpro.Close()
        TextBox10.Select()
        DataGridView3.DataSource = CargoCliente(TextBox10.Text)
        Return Nothing
    End Function

    ''' <summary>
    ''' The grid has to be padded before printing, because the print page reads rows 0 to 49 by
    ''' index. The form closes once the page is sent.
    ''' </summary>
    Private Sub btnReImp_Click(sender As Object, e As EventArgs) Handles btnReImp.Click
        SumarRenglones()
        'aqui mandamos las cosas a imprimir la 2da vez
        HojaImpresion.Print()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pads the line grid for the later index loops, then opens the supplier panel with focus on
    ''' the supplier code.
    ''' </summary>
    Private Sub btnVenta_Click(sender As Object, e As EventArgs) Handles btnVenta.Click
        SumarRenglones()
        GroupBox2.Show()
        TextBox10.Select()
    End Sub

    ''' <summary>
    ''' The confirmation defaults to No, so pressing Enter at the prompt does not save.
    ''' </summary>
    Private Sub btnFactura_Click(sender As Object, e As EventArgs) Handles btnFactura.Click
        If MsgBox("Esta seguro de Cargar el Stock / Precio del Proveedor: " + TextBox11.Text, vbInformation + vbDefaultButton2 + vbYesNo, "Cargar Factura Proveedor") = vbYes Then
            ' Each save step opens its own connection and commits on its own, and nothing wraps
            ' the four in a transaction. The stock and header steps show a message when they fail
            ' and pass the error on, and the steps after them do not run.
            Try
                GuardarStockArticuloSuma()
                GuardarCargaProvee()
            Catch ex As Exception
                Exit Sub
            End Try
            GuardarCargaProveeArticulos()
            GuardarHistorial()
            Me.Close()
        End If
    End Sub

    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = "," Then
            e.Handled = False
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    Private Sub TextBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = "," Then
            e.Handled = False
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    Private Sub TextBox20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox20.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = "," Then
            e.Handled = False
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' For each grid row with a code, it adds the quantity to stock and sets costo, neto1 and neto2
    ''' all to the row's unit price. For example, a stock of 10 with a line of 4 becomes 14.
    ''' </summary>
    Function GuardarStockArticuloSuma()
        Try
            For i As Integer = 0 To 49
                If DataGridView2.Rows(i).Cells(0).Value <> "" Then 'verifica q tenga codigo el articulo
                    conexart.Open()
                    Dim guardoFNL As String
                    guardoFNL = "UPDATE articulos SET stock = stock + @stock " &
                                 ",costo = @costo " &
                                 ",neto1 = @neto1 " &
                                 ",neto2 = @neto2 " &
                                 "WHERE codigo LIKE @codigo"


                    Dim cmd As OleDbCommand = New OleDbCommand(guardoFNL, conexart)
                    cmd.Parameters.AddWithValue("@stock", DataGridView2.Rows(i).Cells(2).Value)
                    cmd.Parameters.AddWithValue("@costo", DataGridView2.Rows(i).Cells(3).Value)
                    cmd.Parameters.AddWithValue("@neto1", DataGridView2.Rows(i).Cells(3).Value)
                    cmd.Parameters.AddWithValue("@neto2", DataGridView2.Rows(i).Cells(3).Value)
                    ' The code is matched as a number, so "00042" matches codigo 42.
                    cmd.Parameters.AddWithValue("@codigo", CDbl(DataGridView2.Rows(i).Cells(0).Value))
                    cmd.ExecuteNonQuery()

                    conexart.Close()
                End If
            Next
        Catch ex As Exception
            conexart.Close()
            MsgBox("NO SE PUDO GUARDAR EL STOCK DEL ARTICULO")
            Throw
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Loads the saved header whose id matches txtRemito into the supplier and total boxes and
    ''' shows the panel. It then loads the header's lines and numbers them.
    ''' </summary>
    Function CargoFacturas()
        conexfac.Open()
        Dim dt As New DataTable
        Dim da As OleDbDataAdapter
        da = New OleDbDataAdapter("SELECT * FROM remitos WHERE id LIKE @id", conexfac)
        ' The text is converted to a number to match the id, so "00000042" looks up 42. Text that
        ' is not a number looks up 0, which no load has.
        Dim id As Double : Double.TryParse(txtRemito.Text, id)
        da.SelectCommand.Parameters.AddWithValue("@id", id)
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            ' The reprint button is shown only for headers saved by this screen, whose tipocomp is
            ' "CargaProv".
            If dt.Rows(0)("tipocomp").ToString = "CargaProv" Then
                btnReImp.Visible = True
            End If
            TextBox10.Text = dt.Rows(0)("codcli").ToString
            TextBox11.Text = dt.Rows(0)("razonsoc").ToString
            TextBox12.Text = dt.Rows(0)("cuit").ToString
            TextBox13.Text = dt.Rows(0)("domicilio").ToString
            TextBox14.Text = dt.Rows(0)("cuidad").ToString
            TextBox15.Text = dt.Rows(0)("provincia").ToString
            ComboBox1.Text = dt.Rows(0)("tipoiva").ToString
            ' The stored date is shown in the same dd/MM/yyyy form that a new load uses.
            txtFecha.Text = Format((dt.Rows(0)("fecha")), "dd/MM/yyyy")
            Label8.Text = dt.Rows(0)("operacion").ToString
            lblTotal.Text = Format((dt.Rows(0)("total")), "0.00")
            TextBox8.Text = dt.Rows(0)("nroletra").ToString

            ' The number is padded to eight digits because the lines were saved under the padded
            ' text.
            txtRemito.Text = txtRemito.Text.PadLeft(8, "0")

            GroupBox2.Visible = True
            txtRemito.Select()
            txtRemito.SelectAll()

        Else
            GroupBox2.Visible = False
            txtRemito.Text = ""
            txtRemito.Select()
        End If
        conexfac.Close()
        ' The line query runs only after conexfac is closed, because CargoFacturaArticulos opens
        ' the same connection again and opening a connection that is already open throws.
        CargoFacturaArticulos()
        MostrarNumerosFilas()
        Return Nothing
    End Function

    ''' <summary>
    ''' Appends the saved lines whose nroletra matches txtRemito to the line grid, with quantity,
    ''' unit price and total formatted to two decimals. Rows without a code are skipped. The grid
    ''' must be cleared first, because this method only adds rows.
    ''' </summary>
    Function CargoFacturaArticulos()
        conexfac.Open()
        Dim dt As New DataTable
        Dim da As OleDbDataAdapter
        da = New OleDbDataAdapter("SELECT * FROM articulos WHERE nroletra LIKE @nroletra", conexfac)
        ' The lines are matched on the padded text, such as "00000042", in the same form
        ' GuardarCargaProveeArticulos stores.
        da.SelectCommand.Parameters.AddWithValue("@nroletra", txtRemito.Text)

        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                If dt.Rows(i)("codigo").ToString <> "" Then

                    DataGridView2.Rows.Add(
                               dt.Rows(i)("codigo").ToString,
                    dt.Rows(i)("descripcion").ToString,
                    Format((dt.Rows(i)("cantidad")), "0.00"),
                    Format((dt.Rows(i)("unitario")), "0.00"),
                    Format((dt.Rows(i)("total")), "0.00"),
                    dt.Rows(i)("iva"),
                    dt.Rows(i)("neto"),
                    dt.Rows(i)("tasaiva"),
                    dt.Rows(i)("totalneto"))
                End If

            Next
        End If

        conexfac.Close()
        Return Nothing
    End Function

    ''' <summary>
    ''' Labels the row headers 1, 2, 3 and so on, stopping before the last row. With three lines and
    ''' the new-entry row, the headers read 1 to 3.
    ''' </summary>
    Function MostrarNumerosFilas()
        'agregamos automaticamente los numeros de fila de la grilla
        If DataGridView2.Rows.Count > 0 Then
            Dim i As Integer = 0
            While i < DataGridView2.Rows.Count - 1
                DataGridView2.Rows(i).HeaderCell.Value = (i + 1).ToString
                i = i + 1
            End While
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Escape opens the saved-load search. Enter with a number replaces the screen with that load,
    ''' and Enter with no number proposes the next free number.
    ''' </summary>
    Private Sub txtRemito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRemito.KeyDown
        If e.KeyCode = Keys.Escape Then
            buscaRemito.MdiParent = Principal
            buscaRemito.Show()
        End If

        If e.KeyCode = Keys.Enter Then
            If txtRemito.Text <> "" Then
                ' Everything is cleared before loading, because the line loader appends rows to
                ' whatever the grid already holds.
                BorrarRenglones()
                BlanquearArt()
                BlanquearCli()
                CargoFacturas()

            Else
                CargoUltimoIDFacPro()
                TextBox2.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empties the line grid, which is unbound, so the rows are removed directly.
    ''' </summary>
    Function BorrarRenglones()
        DataGridView2.Rows.Clear()
        Return Nothing
    End Function

    ''' <summary>
    ''' Clears the supplier boxes and the VAT category, ready for a saved load to fill them.
    ''' </summary>
    Function BlanquearCli()
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        TextBox13.Text = ""
        TextBox14.Text = ""
        TextBox15.Text = ""
        ComboBox1.Text = ""

        Return Nothing
    End Function

    ''' <summary>
    ''' Hides the price-update and new-article buttons unless the shared Admin value is "si".
    ''' </summary>
    Function OcultoMenus()
        If Admin <> "si" Then
            Button5.Visible = False
            Button6.Visible = False
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Inserts one header row for the load. On failure it closes the connection, shows a message
    ''' and rethrows, so btnFactura stops before saving the lines.
    ''' </summary>
    Function GuardarCargaProvee()
        Try
            conexfac.Open()
            Dim guardoFAC As String
            guardoFAC = "INSERT INTO remitos " & _
                                "(codcli," &
                                "razonsoc," &
                                "cuit," &
                                "tipoiva," &
                                 "domicilio," &
                                "cuidad," &
                                "provincia," &
                                 "tipocomp," &
                                  "estado," &
                                "mes," &
                                  "operacion," &
                                "nroletra," &
                                "dolar," &
                                 "fecha," &
                                "hora," &
                                "total," &
                                "neto," &
                                "iva," &
                                "tributos," &
                                "usuario," &
                                 "jornada) " &
                                "VALUES (@codcli," &
                                "@razonsoc," &
                                "@cuit," &
                                "@tipoiva," &
                                 "@domicilio," &
                                "@cuidad," &
                                "@provincia," &
                                 "@tipocomp," &
                                  "@estado," &
                                   "@mes," &
                                "@operacion," &
                               "@nroletra," &
                               "@dolar," &
                                 "@fecha," &
                                  "@hora," &
                                  "@total," &
                                  "@neto," &
                                  "@iva," &
                                   "@tributos," &
                                     "@usuario," &
                                   "@jornada)"
            Dim cmd As OleDbCommand = New OleDbCommand(guardoFAC, conexfac)


            cmd.Parameters.AddWithValue("@codcli", TextBox10.Text)
            cmd.Parameters.AddWithValue("@razonsoc", TextBox11.Text)
            cmd.Parameters.AddWithValue("@cuit", TextBox12.Text)
            cmd.Parameters.AddWithValue("@tipoiva", ComboBox1.Text)
            cmd.Parameters.AddWithValue("@domicilio", TextBox13.Text)
            cmd.Parameters.AddWithValue("@cuidad", TextBox14.Text)
            cmd.Parameters.AddWithValue("@provincia", TextBox15.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "CargaProv")
            cmd.Parameters.AddWithValue("@estado", "Emitido")
            ' CDate parses the date text; text that is not a date throws into the Catch. The month
            ' is stored as its full name in the current culture.
            Dim fecha = CDate(txtFecha.Text)
            cmd.Parameters.AddWithValue("@mes", Format(fecha, "MMMM"))
            cmd.Parameters.AddWithValue("@operacion", Label8.Text)
            cmd.Parameters.AddWithValue("@nroletra", txtRemito.Text)
            ' The header stores 0 for dolar, neto, iva and tributos; the per-line tax split is
            ' saved with each line in GuardarCargaProveeArticulos.
            cmd.Parameters.AddWithValue("@dolar", 0)
            cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
            cmd.Parameters.AddWithValue("@hora", Date.Now.ToString("HH:mm:ss"))
            ' The header total is the text of lblTotal as SumarGrilla formatted it.
            cmd.Parameters.AddWithValue("@total", lblTotal.Text)
            cmd.Parameters.AddWithValue("@neto", 0)
            cmd.Parameters.AddWithValue("@iva", 0)
            cmd.Parameters.AddWithValue("@tributos", 0)
            cmd.Parameters.AddWithValue("@usuario", Usuario)
            cmd.Parameters.AddWithValue("@jornada", Jornada)
            Dim identity As Integer = cmd.ExecuteScalar()

            conexfac.Close()
        Catch ex As Exception
            conexfac.Close()
            MsgBox("NO SE PUDO GUARDAR LA CARGA PROVEEDOR")
            Throw
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Inserts one line row for each grid row that has a code, storing all nine columns along with
    ''' the date, time, user and jornada. There is no Catch, so an error here stops the remaining
    ''' rows and GuardarHistorial.
    ''' </summary>
    Function GuardarCargaProveeArticulos()
        For i As Integer = 0 To 49
            If DataGridView2.Rows(i).Cells(0).Value <> "" Then 'verifica q tenga codigo el articulo
                conexfac.Open()
                Dim guardoFNL As String
                guardoFNL = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tipocomp,estado,usuario,jornada) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tipocomp,@estado,@usuario,@jornada)"
                Dim cmd As OleDbCommand = New OleDbCommand(guardoFNL, conexfac)

                ' nroletra links the lines to their header, and CargoFacturaArticulos looks them
                ' up by it.
                cmd.Parameters.AddWithValue("@nroletra", txtRemito.Text)
                cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
                cmd.Parameters.AddWithValue("@hora", Date.Now.ToString("HH:mm:ss"))
                cmd.Parameters.AddWithValue("@dolar", 0)
                ' renglon is the grid index plus one, so the third row is saved as renglon 3.
                cmd.Parameters.AddWithValue("@renglon", i + 1)
                cmd.Parameters.AddWithValue("@codigo", DataGridView2.Rows(i).Cells(0).Value)
                cmd.Parameters.AddWithValue("@descripcion", DataGridView2.Rows(i).Cells(1).Value)
                cmd.Parameters.AddWithValue("@cantidad", DataGridView2.Rows(i).Cells(2).Value)
                cmd.Parameters.AddWithValue("@unitario", DataGridView2.Rows(i).Cells(3).Value)
                cmd.Parameters.AddWithValue("@total", DataGridView2.Rows(i).Cells(4).Value)
                cmd.Parameters.AddWithValue("@iva", DataGridView2.Rows(i).Cells(5).Value)
                cmd.Parameters.AddWithValue("@neto", DataGridView2.Rows(i).Cells(6).Value)
                cmd.Parameters.AddWithValue("@tasaiva", DataGridView2.Rows(i).Cells(7).Value)
                cmd.Parameters.AddWithValue("@totalneto", DataGridView2.Rows(i).Cells(8).Value)
                cmd.Parameters.AddWithValue("@tipocomp", "CargaProv")
                cmd.Parameters.AddWithValue("@estado", "Emitido")
                cmd.Parameters.AddWithValue("@usuario", Usuario)
                cmd.Parameters.AddWithValue("@jornada", Jornada)
                Dim identity As Integer = cmd.ExecuteScalar()

                conexfac.Close()
            End If

        Next
        Return Nothing
    End Function
End Class
