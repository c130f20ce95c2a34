Imports System.Data.OleDb

Partial Public Class VentaDiaria
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtRemito As TextBox
    Friend WithEvents btnBuscaRem As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents btnImprimir As Button
    Friend WithEvents btnAceptar As Button
    Friend WithEvents txtCae As TextBox
    Friend WithEvents txtVtoCae As TextBox
    Friend WithEvents txtQR As TextBox
    Friend WithEvents txtNum As TextBox
    Friend WithEvents btnAgregarCliente As Button
    Friend WithEvents btnReImp As Button
    Friend WithEvents txtVacio As TextBox
    Friend WithEvents txtStockMin As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtRedondo1 As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents txtRedondo2 As TextBox
    Friend WithEvents btnEtiqueta1 As Button
    Friend WithEvents btnEtiqueta2 As Button

    ''' <summary>
    ''' Down and Up move focus forward and back as Tab and Shift+Tab would.
    ''' </summary>
    Private Sub VentaDiaria_KeyUp(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Down
                e.Handled = True
                SendKeys.Send("{TAB}")
            Case Keys.Up
                e.Handled = True
                SendKeys.Send("+{TAB}")

        End Select
    End Sub

    Private Sub VentaDiaria_Load(sender As Object, e As EventArgs)
        TextBox11.CharacterCasing = CharacterCasing.Upper
        TextBox13.CharacterCasing = CharacterCasing.Upper
        TextBox14.CharacterCasing = CharacterCasing.Upper
        TextBox15.CharacterCasing = CharacterCasing.Upper

        ' Centres the form horizontally over Principal, 20 pixels from the top.
        Me.Location = New Point((Principal.Width - Width) / 2, 20)
        DataGridView1.DataSource = CargoArticulos(txtFecha.Text)
        DataGridView3.DataSource = CargoCliente(txtVacio.Text)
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
        ' The rate box starts at 0 until an article is found.
        TextBox9.Text = 0
        OcultoMenus()

    End Sub
    Function CargoIVA()
        ComboBox1.Items.Add("RESP. INSCRIPTO")
        ComboBox1.Items.Add("RESP. NO INSCR.")
        ComboBox1.Items.Add("MONOTRIBUTO")
        ComboBox1.Items.Add("CONS. FINAL")
        ComboBox1.Items.Add("EXENTO")
    End Function
    'Funcion para Carga artículos en DataGridView1
    Function CargoArticulos(ByVal busqueda As String) As DataTable
        Dim tabla2 As DataTable
        Dim da2 As OleDbDataAdapter

        conexart.Open()
        tabla2 = New DataTable
        ' OleDb matches ? placeholders by position, so the parameter name given below is not used
        ' to bind.
        da2 = New OleDbDataAdapter("SELECT * FROM articulos WHERE descripcion LIKE ?", conexart)
        ' The pattern is txtVacio's text inside % wildcards, matching any description that
        ' contains it.
        da2.SelectCommand.Parameters.AddWithValue("@busqueda", "%" & txtVacio.Text & "%")
        da2.Fill(tabla2)
        conexart.Close()
        Return tabla2
    End Function
    Function CargoCliente(ByVal busqueda As String) As DataTable
        Dim tabla3 As DataTable
        Dim da3 As OleDbDataAdapter
        conexcli.Open()
        tabla3 = New DataTable
        da3 = New OleDbDataAdapter("SELECT * FROM clientes WHERE cod_client LIKE ?", conexcli)
        ' This is the same pattern as in CargoArticulos, applied to cod_client.
        da3.SelectCommand.Parameters.AddWithValue("@busqueda", "%" & txtVacio.Text & "%")
        da3.Fill(tabla3)
        conexcli.Close()
        Return tabla3
    End Function

    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            dondeBuscaArticulo = "VentaDiaria"
            buscaArticulo.Show()
        End If
        If e.KeyCode = Keys.Enter Then
            Dim fila As Integer = DataGridView1.Rows.Count - 1
            For i As Integer = 0 To fila
                ' Cell 21 holds the code matched against TextBox2. The first matching row wins,
                ' and if none matches, the fields keep their old values.
                If DataGridView1.Rows.Item(i).Cells(21).Value.ToString = TextBox2.Text Then
                    DataGridView1.CurrentCell = DataGridView1(0, i)
                    TextBox18.Text = DataGridView1.Rows(i).Cells(17).Value
                    TextBox4.Text = Format(DataGridView1.Rows(i).Cells(13).Value, "0.00")
                    TextBox20.Text = Format(DataGridView1.Rows(i).Cells(16).Value, "0.00")
                    TextBox7.Text = DataGridView1.Rows(i).Cells(0).Value
                    TextBox6.Text = DataGridView1.Rows(i).Cells(18).Value
                    ' If the row has no rate, 21 is used.
                    If DataGridView1.Rows.Item(i).Cells(12).Value.ToString <> "" Then
                        TextBox9.Text = DataGridView1.Rows(i).Cells(12).Value
                    Else
                        TextBox9.Text = 21
                    End If
                    TextBox3.Text = "1"
                    TextBox3.Select()
                    Exit For
                End If
            Next
            ' For this code, focus goes to the description box with its text selected, so it can
            ' be typed over.
            If TextBox2.Text = "00100" Then
                TextBox7.Select()
                TextBox7.SelectAll()
            End If
        End If

    End Sub

    Private Sub TextBox3_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            MultiplicarArt()
            TextBox4.Select()
        End If
    End Sub
    'Funcion que multiplica precio unitario  por la cantidad

    Function MultiplicarArt()
        ' An empty quantity is taken as 1 and written back to the box. An empty price counts as 0.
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
    ''' This is the same as MultiplicarArt, but the unit price comes from TextBox20.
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
        iva = TextBox9.Text
        ' The net is the gross divided by (1 + rate/100), rounded to two decimals. For example,
        ' 121.00 at 21 gives 100.00, and 110.50 at 10,5 gives 100.00.
        totalsiniva = Format(totalconiva / (iva / 100 + 1), "0.00")
        ' The VAT is taken as the rest of the gross, so the net plus the VAT always equals the
        ' line total exactly.
        ivatotal = totalconiva - totalsiniva
        unitariosiniva = Format((precioconiva / (iva / 100 + 1)), "0.00")
        ' This rounds the unit net first and then multiplies, so it can differ by cents from
        ' totalsiniva, which rounds after multiplying.
        preciosiniva = cantidad * unitariosiniva
        ivaunitario = Format(precioconiva - (precioconiva / (iva / 100 + 1)), "0.00")
        ' The values follow the column order added in VentaDiaria_Load: code, description,
        ' quantity, unit price, total, VAT, unit net, rate, total net.
        DataGridView2.Rows.Add(TextBox2.Text, TextBox7.Text, TextBox3.Text, TextBox4.Text, TextBox5.Text, ivatotal, unitariosiniva, iva, totalsiniva)
        SumarNeto()
        SumarIva()
    End Function
    Function SumarNetoIva()
        ' The rate is compared as text, so only "10,5" and "21" exactly as held in TextBox9 reach
        ' a running total. Any other rate leaves these boxes unchanged.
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
        ' lblNeto and lblIva are later overwritten by SumarNeto and SumarIva in the Enter
        ' handlers, so the whole-grid sums are what stay shown.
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
    Function RestarNetoIva()
        ' For 10,5 the line's VAT is subtracted from txtIva10.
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
            neto10 = neto10 + totalsiniva
            txtNeto10.Text = Format(neto10, "0.00")
            txtIva10.Text = Format(iva10tot, "0.00")
        End If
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
    ''' This is the same as AgregarArt, but the unit price shown comes from TextBox20, and the 21
    ''' and 10,5 totals are accumulated through SumarNetoIva.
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
    Private Sub TextBox4_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Once the grid has more than 50 rows, Enter adds nothing.
            If DataGridView2.Rows.Count() > 50 Then
            Else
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

    Private Sub TextBox20_KeyDown(sender As Object, e As KeyEventArgs)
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
    ''' The total is recomputed on any row state change, including selection, so it follows added
    ''' and removed rows.
    ''' </summary>
    Private Sub DataGridView2_RowStateChanged(sender As Object, e As DataGridViewRowStateChangedEventArgs)
        SumarGrilla()
    End Sub

End Class
