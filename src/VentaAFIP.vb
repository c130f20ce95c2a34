Imports System.Drawing.Printing
Imports System.Data.OleDb

''' <summary>
''' Counter-sale form. DataGridView2 holds the lines being sold or the lines of a reloaded receipt.
''' DataGridView1 and DataGridView3 are hidden, preloaded copies of articles and clients that are
''' searched in memory. Printing draws from the text boxes and the grid, not from the database.
''' </summary>
Public Class VentaAFIP

    ''' <summary>
    ''' Replaced by a fresh LoginClass on every Factura or Nota Credito click.
    ''' </summary>
    Private l As LoginClass

    ''' <summary>
    ''' Each method opens one of these shared connections and closes it before returning. Calling
    ''' Open on a connection that is already open throws, so new code must keep that pairing and
    ''' never nest two methods on the same connection.
    ''' </summary>
    Dim conexart As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=DB_PASSWORD") ' Encriptada
    Dim conexcli As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Clientes.mdb;Jet OLEDB:Database Password = DB_PASSWORD") ' Encriptada
    Dim conexfac As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Facturas.mdb;Jet OLEDB:Database Password=DB_PASSWORD") ' Encriptada

    ''' <summary>
    ''' These fields carry state between calls instead of arguments. MultiplicarArt sets cantidad,
    ''' precioconiva and totalconiva; AgregarArt reads them and sets iva, ivatotal and totalsiniva;
    ''' SumarNetoIva reads those. Reordering the calls mixes values from different lines.
    ''' </summary>
    Dim cantidad As Double                                              'Entero que guarda el numero de Cantidad de Articulos
    Dim unitarioconiva As Double                                        'Decimal que guarda el precio unitario de Articulos con iva
    Dim precioconiva As Double                                          'Decimal que guarda el precio final de cada articulo con iva
    Dim iva As Double                                                   'Decimal que guarda el porcentaje de IVA
    Dim unitariosiniva As Double                                        'Decimal que guarda el unitario neto de cada articulo
    Dim preciosiniva As Double                                          'Decimal que guarda el total neto de cada articulo
    Dim ivaunitario As Double                                           'Decimal que guarda el iva unitario
    Dim totalconiva As Double                                           'Decimal que guarda el total con iva
    Dim totalsiniva As Double                                           'Decimal que guarda el total sin iva
    Dim ivatotal As Double                                              'Decimal que guarda el iva total

    Dim itc As Double                                                   'Decimal que guarda el Impuestos Total de Carnes
    Dim itcart As Double                                                'Decimal que guarda el procentaje de Impuestos para las Carnes

    Dim itctotal As Double                                              'Decimal que guarda el Impuestos Total de Carnes
    Dim iva10 As Double                                                 'Decimal que guarda el iva del 10,5%
    Dim iva10tot As Double                                              'Decimal que guarda el iva Total del 10,5%
    Dim neto10 As Double                                                'Decimal que guarda el neto de iva del 10,5%
    Dim iva21 As Double                                                 'Decimal que guarda el iva del 21%
    Dim iva21tot As Double                                              'Decimal que guarda el iva Total del 21%
    Dim neto21 As Double                                                'Decimal que guarda el neto de iva del 21%

    Dim BaseImp105 As Double
    Dim Importe105 As Double
    Dim BaseImp21 As Double
    Dim Importe21 As Double

    ''' <summary>
    ''' KeyPreview is on, so this runs for whichever control has focus, grids included. Down moves
    ''' to the next control in tab order and Up to the previous one.
    ''' </summary>
    Private Sub VentaAFIP_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode

            Case Keys.Down
                e.Handled = True
                SendKeys.Send("{TAB}")

            Case Keys.Up
                e.Handled = True
                SendKeys.Send("+{TAB}")
        End Select
    End Sub
    Private Sub VentaAFIP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox11.CharacterCasing = CharacterCasing.Upper
        TextBox13.CharacterCasing = CharacterCasing.Upper
        TextBox14.CharacterCasing = CharacterCasing.Upper
        TextBox15.CharacterCasing = CharacterCasing.Upper
        ' Centers the form horizontally over Principal, 20 pixels from the top. With Principal
        ' 1200 wide and this form 816, x = (1200 - 816) / 2 = 192. CInt rounds a half to even, so
        ' 192,5 becomes 192.
        Location = New Point(CInt((Principal.Width - Me.Width) / 2), 20)
        ' Later lookups read this grid's cells by position: 0 description, 1 rubro, 12 rate, 13
        ' cash price, 16 CtaCte price, 17 barcode, 18 stock, 20 and 21 article codes, 25 minimum
        ' stock. These indexes follow the column order of the articulos table as returned by
        ' SELECT *. The filter comes from txtVacio, not from the argument passed here.
        DataGridView1.DataSource = CargoArticulos(txtFecha.Text)     'llamo a la funcion para 
        ' Client lookups read cells 0, 1, 2, 3, 4, 6, 14, 15 and 16 of this grid by position, so
        ' they follow the column order of the clientes table.
        DataGridView3.DataSource = CargoCliente(txtVacio.Text)    'llamo a la funcion para 
        txtFecha.Text = System.DateTime.Now.ToString("dd/MM/yyyy")
        TextBox18.Select()
        DataGridView2.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)       'le asigno letra tamaño y estilo a la grilla.
        DataGridView2.RowHeadersWidth = 55
        'Declaro las Columnas del DataGridView
        Dim Articulo As New DataGridViewTextBoxColumn
        Dim Descripcion As New DataGridViewTextBoxColumn
        Dim colCantidad As New DataGridViewTextBoxColumn
        Dim Unitario As New DataGridViewTextBoxColumn
        Dim Total As New DataGridViewTextBoxColumn
        ' These locals shadow the form fields iva, itctotal and itcart only inside this method.
        Dim iva As New DataGridViewTextBoxColumn
        Dim neto As New DataGridViewTextBoxColumn
        Dim tasaiva As New DataGridViewTextBoxColumn
        Dim totalneto As New DataGridViewTextBoxColumn
        Dim itctotal As New DataGridViewTextBoxColumn
        Dim itcart As New DataGridViewTextBoxColumn
        Dim rubro As New DataGridViewTextBoxColumn
        Dim codbarr As New DataGridViewTextBoxColumn
        'Los nombres de las Columnas a mostrar
        Articulo.Name = "Articulo"
        ' The order of these Add calls fixes the cell indexes used everywhere else: 0 code, 1
        ' description, 2 quantity, 3 unit price with VAT, 4 line total, 5 VAT amount, 6 net unit,
        ' 7 VAT rate, 8 net total, then 9 to 12 as passed in by the Rows.Add calls. Inserting a
        ' column shifts all of them, including the reload of stored receipts.
        DataGridView2.Columns.Add(Articulo)
        Descripcion.Name = "Descripcion"
        DataGridView2.Columns.Add(Descripcion)
        colCantidad.Name = "Cantidad"
        DataGridView2.Columns.Add(colCantidad)
        Unitario.Name = "Unitario"
        DataGridView2.Columns.Add(Unitario)
        Total.Name = "Total"
        DataGridView2.Columns.Add(Total)
        iva.Name = "iva"
        DataGridView2.Columns.Add(iva)
        neto.Name = "neto"
        DataGridView2.Columns.Add(neto)
        tasaiva.Name = "tasaiva"
        DataGridView2.Columns.Add(tasaiva)
        totalneto.Name = "totalneto"
        DataGridView2.Columns.Add(totalneto)
        itctotal.Name = "itctotal"
        DataGridView2.Columns.Add(itctotal)
        itcart.Name = "itcart"
        DataGridView2.Columns.Add(itcart)
        rubro.Name = "rubart"
        DataGridView2.Columns.Add(rubro)
        codbarr.Name = "codbarr"
        DataGridView2.Columns.Add(codbarr)
        'Asigno en la columnna su Ancho 
        DataGridView2.Columns(0).Width = 83
        DataGridView2.Columns(1).Width = 290
        DataGridView2.Columns(2).Width = 120
        DataGridView2.Columns(3).Width = 120
        DataGridView2.Columns(4).Width = 120
        BlanquearArt()                                                       'llamo a la funcion para 
        BlanquearIvas()
        ' Appends the five conditions each time it runs; it is called once per load.
        CargoIVA()
        ' Replaces the designer's 21. Until an article lookup sets a rate, lines are added at 0%,
        ' so the whole total counts as net and no VAT is split out.
        TextBox9.Text = 0
        OcultoMenus()

    End Sub

    ''' <summary>
    ''' These texts are matched literally elsewhere. "RESP. INSCRIPTO" picks the A layout for
    ''' reprints, and "CONS. FINAL" is the default for new clients.
    ''' </summary>
    Public Function CargoIVA()
        ComboBox1.Items.Add("RESP. INSCRIPTO")
        ComboBox1.Items.Add("RESP. NO INSCR.")
        ComboBox1.Items.Add("MONOTRIBUTO")
        ComboBox1.Items.Add("CONS. FINAL")
        ComboBox1.Items.Add("EXENTO")
    End Function

    Function CargoArticulos(ByVal busqueda As String) As DataTable
        conexart.Open()
        Dim dtArticulos As New DataTable
        Dim adArticulos As New OleDbDataAdapter("SELECT * FROM articulos WHERE descripcion LIKE @busqueda", conexart)
        adArticulos.SelectCommand.Parameters.AddWithValue("@busqueda", "%" & txtVacio.Text & "%")
        adArticulos.Fill(dtArticulos)
        conexart.Close()
        Return dtArticulos
    End Function

    Function CargoCliente(ByVal busqueda As String) As DataTable
        conexcli.Open()
        Dim dtCliente As New DataTable
        Dim adClientes As New OleDbDataAdapter("SELECT * FROM clientes WHERE cod_client LIKE @busqueda", conexcli)
        adClientes.SelectCommand.Parameters.AddWithValue("@busqueda", "%" & txtVacio.Text & "%")
        adClientes.Fill(dtCliente)
        conexcli.Close()
        Return dtCliente
    End Function

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode = Keys.Escape Then
            dondeBuscaArticulo = "VentaAFIP"
            buscaArticulo.Show()
        End If
        If e.KeyCode = Keys.Enter Then  ' cuando pulse ENTER hace un control por todos los registros y compara.
            For IT As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(IT).Cells(21).Value.ToString = TextBox2.Text Then
                    DataGridView1.CurrentCell = DataGridView1(0, IT)
                    TextBox18.Text = DataGridView1.Rows(IT).Cells(17).Value ' Codigo Barra
                    TextBox4.Text = Format(DataGridView1.Rows(IT).Cells(13).Value, "0.00")
                    TextBox20.Text = Format(DataGridView1.Rows(IT).Cells(16).Value, "0.00") ' PrecioCtaCte
                    TextBox7.Text = DataGridView1.Rows(IT).Cells(0).Value
                    txtRubro.Text = DataGridView1.Rows(IT).Cells(1).Value ' Rubro
                    TextBox6.Text = DataGridView1.Rows(IT).Cells(18).Value    'Stock
                    If DataGridView1.Rows(IT).Cells(12).Value.ToString <> "" Then   'IVA
                        TextBox9.Text = DataGridView1.Rows(IT).Cells(12).Value
                    Else
                        TextBox9.Text = 21
                    End If
                    TextBox3.Text = "1"
                    TextBox3.Select()
                    Exit For
                End If
            Next
            If TextBox2.Text = "00100" Then
                TextBox7.Select()
                TextBox7.SelectAll()
            End If
        End If
    End Sub

    Private Sub TextBox3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        If e.KeyCode = Keys.Return Then                                             ' Si pulsa Enter
            MultiplicarArt()
            TextBox4.Select()
        End If
    End Sub

    ''' <summary>
    ''' An empty quantity becomes 1 and an empty price 0. The texts convert with the current
    ''' culture, which is why the KeyPress handlers turn "." into ",". Example: 2,5 x 100,00 =
    ''' 250,00.
    ''' </summary>
    Function MultiplicarArt()                                                       'funcion que multiplica cantidad por unitario.
        If TextBox3.Text <> "" Then                                                 'Si tiene algun numero hace la cuenta y guarda la variable.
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
        totalconiva = cantidad * precioconiva                                                     'cantidad multiplica a unitario y  
        TextBox5.Text = Format(totalconiva, "0.00")                                                      'guarda en total con dos decimales.
    End Function

    ''' <summary>
    ''' Same as MultiplicarArt but with the CtaCte price from TextBox20, and without defaults: an
    ''' empty quantity or price makes the conversion throw.
    ''' </summary>
    Function MultiplicarArt1()                                                      'funcion que multiplica cantidad por unitario.
        cantidad = TextBox3.Text
        precioconiva = TextBox20.Text
        totalconiva = cantidad * precioconiva                                                     'cantidad multiplica a unitario y  
        TextBox5.Text = Format(totalconiva, "0.00")                                                      'guarda en total con dos decimales.
    End Function

    ''' <summary>
    ''' Does not clear TextBox9, txtRubro, txtCodigoBarra or txtStockMin. They carry into the next
    ''' line until a lookup overwrites them. Because this empties lblTotal, callers run SumarGrilla
    ''' afterwards.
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

    Function BlanquearIvas()
        txtNeto21.Text = ""
        txtIva21.Text = ""
        txtNeto10.Text = ""
        lblNeto.Text = ""
        txtIva10.Text = ""
        lblIva.Text = ""
    End Function

    ''' <summary>
    ''' Sums column 4 over every row; padded blank rows hold Nothing there, which converts to 0.
    ''' </summary>
    Function SumarGrilla()
        Dim total As Double = 0
        Dim Contador As Double = 0
        For Registro As Integer = 0 To DataGridView2.Rows.Count - 1       ' para cada Registro por todos los registros
            total = (DataGridView2.Rows(Registro).Cells(4).Value)   ' cargo a la variable el valor del DataGrid
            Contador = Contador + total          ' sumo todo lo que hay en la variable
        Next
        lblTotal.Text = Format(Contador, "0.00")
    End Function

    ''' <summary>
    ''' Same pattern over column 5, the VAT amount.
    ''' </summary>
    Function SumarIva()                        ' Funcion que suma el Contenido del DataGrid 
        Dim totaliva As Double = 0             ' y lo muestra en el lblIva
        Dim Contadoriva As Double = 0
        For Registro As Integer = 0 To DataGridView2.Rows.Count - 1       ' para cada Registro por todos los registros
            totaliva = (DataGridView2.Rows(Registro).Cells(5).Value)   ' cargo a la variable el valor del DataGrid
            Contadoriva = Contadoriva + totaliva          ' sumo todo lo que hay en la variable
        Next
        lblIva.Text = Format(Contadoriva, "0.00")
    End Function

    ''' <summary>
    ''' Same pattern over column 8, the net total.
    ''' </summary>
    Function SumarNeto()                        ' Funcion que suma el Contenido del DataGrid 
        Dim totalneto As Double = 0             ' y lo muestra en el lblNeto
        Dim Contadorneto As Double = 0
        For Registro As Integer = 0 To DataGridView2.Rows.Count - 1       ' para cada Registro por todos los registros
            totalneto = (DataGridView2.Rows(Registro).Cells(8).Value)   ' cargo a la variable el valor del DataGrid
            Contadorneto = Contadorneto + totalneto          ' sumo todo lo que hay en la variable
        Next
        lblNeto.Text = Format(Contadorneto, "0.00")

    End Function

    ''' <summary>
    ''' Must run right after MultiplicarArt, which leaves cantidad, precioconiva and totalconiva in
    ''' the form fields. The net is rounded through Format and read back, and the VAT is the
    ''' remainder, so net plus VAT always equals the line total to the cent. At 21%, 121,00 / 1,21
    ''' gives 100,00 net and 21,00 VAT. At 10,5%, 100,00 / 1,105 = 90,497 rounds to 90,50 net,
    ''' leaving 9,50 VAT.
    ''' </summary>
    Function AgregarArt()                                                       'funcion para agregar articulos a la grilla
        'Declaro variables.
        iva = TextBox9.Text
        totalsiniva = (Format((totalconiva / ((iva / 100) + 1)), "0.00"))                'calculo el total sin iva.
        ivatotal = totalconiva - totalsiniva                                        'calculo iva total.
        unitariosiniva = Format((precioconiva / ((iva / 100) + 1)), "0.00")          'calculo unitario sin iva.
        preciosiniva = cantidad * unitariosiniva
        ivaunitario = Format(precioconiva - (precioconiva / ((iva / 100) + 1)), "0.00") 'calculor iva unitario
        'carge datos a la grilla.
        DataGridView2.Rows.Add(TextBox2.Text, TextBox7.Text, TextBox3.Text, TextBox4.Text, TextBox5.Text,
                               ivatotal, unitariosiniva, iva, totalsiniva, itcart, itc, txtRubro.Text, txtCodigoBarra.Text)
        ' SumarNetoIva reads iva, ivatotal and totalsiniva from the fields, so it must run before
        ' anything overwrites them with another line's values.
        SumarNetoIva()
        SumarNeto()
        SumarIva()
        CorregirIVABlanco()
    End Function

    ''' <summary>
    ''' Same as AgregarArt, but the unit price written to column 3 is the CtaCte price from
    ''' TextBox20.
    ''' </summary>
    Function AgregarArt1()                                                       'funcion para agregar articulos a la grilla
        'Declaro variables.
        iva = TextBox9.Text
        totalsiniva = (Format((totalconiva / ((iva / 100) + 1)), "0.00"))                'calculo el total sin iva.
        ivatotal = totalconiva - totalsiniva                                        'calculo iva total.
        unitariosiniva = Format((precioconiva / ((iva / 100) + 1)), "0.00")          'calculo unitario sin iva.
        preciosiniva = cantidad * unitariosiniva
        ivaunitario = Format(precioconiva - (precioconiva / ((iva / 100) + 1)), "0.00") 'calculor iva unitario
        'carge datos a la grilla.
        DataGridView2.Rows.Add(TextBox2.Text, TextBox7.Text, TextBox3.Text, TextBox20.Text, TextBox5.Text,
                               ivatotal, unitariosiniva, iva, totalsiniva, itcart, itc, txtRubro.Text, txtCodigoBarra.Text)
        SumarNetoIva()
        SumarNeto()
        SumarIva()
        CorregirIVABlanco()
    End Function

    ''' <summary>
    ''' Accumulates per-rate totals in the hidden boxes txtNeto10/txtIva10 and txtNeto21/txtIva21.
    ''' The boxes are the running store, and an empty box counts as 0. Adding a 21% line with 42,00
    ''' VAT to a box holding 21,00 leaves 63,00.
    ''' </summary>
    Function SumarNetoIva()

        ' The Double rate is compared against a string, so the string is converted with the
        ' current culture. "10,5" equals 10.5 only where the comma is the decimal separator. A
        ' rate other than 10,5 or 21, such as the 0 set on load, updates neither pair, though the
        ' line still counts in lblNeto and lblIva, which are summed from the grid.
        If iva = "10,5" Then
            If txtIva10.Text <> "" Then                                                 'Si tiene iva suma 10,5
                iva10tot = txtIva10.Text
            Else
                iva10tot = 0
            End If
            iva10 = ivatotal
            iva10tot = iva10tot + iva10
            'Despues Suma el iva Neto 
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
            If txtIva21.Text <> "" Then                                                 'Si tiene iva suma 21
                iva21tot = txtIva21.Text
            Else
                iva21tot = 0
            End If
            iva21 = ivatotal
            iva21tot = iva21tot + iva21
            'Despues Suma el iva Neto 
            If txtNeto21.Text <> "" Then
                neto21 = txtNeto21.Text
            Else
                neto21 = 0
            End If
            neto21 = neto21 + totalsiniva
            txtNeto21.Text = Format(neto21, "0.00")
            txtIva21.Text = Format(iva21tot, "0.00")
        End If

    End Function

    ''' <summary>
    ''' Callers must first set iva, ivatotal and totalsiniva to the removed line's values. The boxes
    ''' are read and rewritten the same way as in SumarNetoIva.
    ''' </summary>
    Function RestarNetoIva()

        If iva = "10,5" Then
            If txtIva10.Text <> "" Then                                                 'Si tiene iva 10,5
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
            If txtIva21.Text <> "" Then                                                 'Si tiene iva 21
                iva21tot = txtIva21.Text
            Else
                iva21tot = 0
            End If
            iva21 = ivatotal
            iva21tot = iva21tot - iva21
            If txtNeto21.Text <> "" Then
                neto21 = txtNeto21.Text
            Else
                neto21 = 0
            End If
            neto21 = neto21 - totalsiniva
            txtNeto21.Text = Format(neto21, "0.00")
            txtIva21.Text = Format(iva21tot, "0.00")
        End If
    End Function

    ''' <summary>
    ''' Fills any still-empty per-rate box with "0", not "0,00", so the printed totals never show a
    ''' blank.
    ''' </summary>
    Function CorregirIVABlanco()
        If txtNeto10.Text = "" Then txtNeto10.Text = 0
        If txtIva10.Text = "" Then txtIva10.Text = 0
        If txtNeto21.Text = "" Then txtNeto21.Text = 0
        If txtIva21.Text = "" Then txtIva21.Text = 0
    End Function

    ''' <summary>
    ''' Enter on the cash price adds the line. MultiplicarArt feeds AgregarArt, and BlanquearArt
    ''' empties lblTotal before SumarGrilla refills it. The check admits a line while 50 or fewer
    ''' rows exist, but the print and stock loops read only rows 0 to 49.
    ''' </summary>
    Private Sub TextBox4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        If e.KeyCode = Keys.Return Then
            If DataGridView2.Rows.Count <= 50 Then
                MultiplicarArt()                                            ' Llamo a la funcion que multiplica cantidad por unitarios
                AgregarArt()                                                ' Llamo a la Funcion que agrega
                BlanquearArt()                                              ' Llamo a la funcion que blanquea
                SumarGrilla()                                               ' funcion que suma la grilla y la muestra en lblTotal
                SumarIva()                                                  ' funcion que suma iva y lo muestra en lblIva
                SumarNeto()                                                 ' funcion que suma neto y lo muestra en lblNeto
                TextBox18.Select()                                          ' Cursor se va al codigo de barra.
                MostrarNumerosFilas()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same sequence, using the CtaCte price.
    ''' </summary>
    Private Sub TextBox20_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox20.KeyDown
        If e.KeyCode = Keys.Return Then
            If DataGridView2.Rows.Count <= 50 Then
                MultiplicarArt1()                                           ' Llamo a la funcion que multiplica cantidad por unitarios
                AgregarArt1()                                               ' Llamo a la Funcion que agrega
                BlanquearArt()                                              ' Llamo a la funcion que blanquea
                SumarGrilla()                                               ' funcion que suma la grilla y la muestra en lblTotal
                SumarIva()                                                  ' funcion que suma iva y lo muestra en lblIva
                SumarNeto()                                                 ' funcion que suma neto y lo muestra en lblNeto
                TextBox18.Select()                                          ' Cursor se va al codigo de barra.
                MostrarNumerosFilas()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub DataGridView2_RowStateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowStateChangedEventArgs)
        SumarGrilla()
    End Sub

    Friend Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        If e.KeyCode = Keys.Escape Then
            dondeBuscaCliente = "VentaAFIP"
            buscaCliente.Show()
        End If

        If e.KeyCode = Keys.Enter Then
            CargoTextsBoxsCliente()
        End If
    End Sub

    ''' <summary>
    ''' The code is padded to four digits before matching, so "7" becomes "0007". The first matching
    ''' row fills the client fields; with no match they keep what they held. ComboBox1 receives the
    ''' stored condition, which later decides the reprint layout.
    ''' </summary>
    Function CargoTextsBoxsCliente()
        TextBox10.Text = TextBox10.Text.PadLeft(4, "0")
        For IT4 As Integer = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(IT4).Cells(16).Value = TextBox10.Text Then
                DataGridView3.CurrentCell = DataGridView3(16, IT4)
                TextBox11.Text = DataGridView3.Rows(IT4).Cells(0).Value
                TextBox12.Text = DataGridView3.Rows(IT4).Cells(1).Value
                TextBox13.Text = DataGridView3.Rows(IT4).Cells(3).Value
                TextBox14.Text = DataGridView3.Rows(IT4).Cells(4).Value
                TextBox15.Text = DataGridView3.Rows(IT4).Cells(6).Value
                TextBox8.Text = DataGridView3.Rows(IT4).Cells(14).Value.ToString   ' lbl ClienteCta
                ComboBox1.Text = DataGridView3.Rows(IT4).Cells(2).Value
                TextBox11.Select()
                Exit For
            End If
        Next
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        dondeBuscaCliente = "VentaAFIP"
        buscaCliente.Show()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Writes both prices for the article whose code is in TextBox18 and stamps fechaact as
    ''' dd/MM/yyyy text.
    ''' </summary>
    Function ActualizarArticulo()
        conexart.Open()
        Dim CadenaSQL As String = "UPDATE articulos SET cod_art = @cod_art ,fechaact = @fechaact ,neto1 = @neto1 ,neto2 = @neto2 WHERE cod_art = @cod_art"
        Dim cmd As New OleDbCommand(CadenaSQL, conexart)
        cmd.Parameters.AddWithValue("@cod_art", TextBox18.Text)                     'COMPLETO LOS DATOS PARA ACTUALIZAR EN LA GRILLA
        cmd.Parameters.AddWithValue("@fechaact", System.DateTime.Now.ToString("dd/MM/yyyy"))
        cmd.Parameters.AddWithValue("@neto1", TextBox4.Text)
        cmd.Parameters.AddWithValue("@neto2", TextBox20.Text)      ' precio CtaCte
        cmd.ExecuteNonQuery()
        conexart.Close()
    End Function

    ''' <summary>
    ''' OleDb binds parameters by position, not by name, so the AddWithValue order must follow the
    ''' column order in the SQL. An empty stock or price is stored as 0. Reloading DataGridView1
    ''' afterwards lets lookups find the new article and makes it the last row for the next code.
    ''' </summary>
    Function AgregarArticuloNuevo()
        conexart.Open()
        Dim CadenaSQL As String = "insert into articulos (cod_art,codbarra,descripcion,stock,fechaact,neto1) values (@cod_art,@codbarra,@descripcion,@stock,@fechaact,@neto1)"
        Dim cmd As New OleDbCommand(CadenaSQL, conexart)
        cmd.Parameters.AddWithValue("@cod_art", TextBox2.Text)                      'cargo codigo de articulo
        cmd.Parameters.AddWithValue("@codbarra", TextBox18.Text)                    'cargo codigo de barra
        cmd.Parameters.AddWithValue("@descripcion", TextBox7.Text)                  'cargo Descripcion
        If TextBox6.Text <> "" Then                                                 'Si no tiene stock pone 0
            cmd.Parameters.AddWithValue("@stock", TextBox6.Text)                              'cargo Stock
        Else
            cmd.Parameters.AddWithValue("@stock", 0)
        End If
        cmd.Parameters.AddWithValue("@fechaact", System.DateTime.Now.ToString("dd/MM/yyyy"))        'cargo la fecha de Actualizacion
        If TextBox4.Text <> "" Then                                                                 'Si no tiene precio pone 0
            cmd.Parameters.AddWithValue("@neto1", TextBox4.Text)     ' Precio Contado
        Else
            cmd.Parameters.AddWithValue("@neto1", 0)
        End If
        cmd.ExecuteNonQuery()
        conexart.Close()

        TextBox4.Select()

        DataGridView1.DataSource = CargoArticulos(txtFecha.Text)                    ' cargo los articulos 
    End Function

    ''' <summary>
    ''' Pads the sale grid so rows 0 to 49 all exist, because the print and stock loops index those
    ''' rows directly. It relies on the grid's new-row placeholder. At each empty index the
    ''' placeholder sits there, Rows.Add inserts a blank above it, and the placeholder moves down
    ''' one. With 3 lines entered, 47 blank rows are added.
    ''' </summary>
    Function SumarRenglones()
        Dim c As Integer = 0
        Do
            If DataGridView2.Rows(c).Cells(0).Value = Nothing Then                 'Recorre el DataGrid y en cada renglon vacio
                DataGridView2.Rows.Add("")                                   ' agrega uno nuevo.
            End If
            c = c + 1
        Loop While c <= 49
    End Function

    ''' <summary>
    ''' Removes the blank padding rows (those with no description) added by SumarRenglones. It walks
    ''' backwards so a removal never shifts a row not yet visited. It skips the new-row placeholder,
    ''' which the grid does not allow to be removed. Each removal raises RowsRemoved and recomputes
    ''' the sums.
    ''' </summary>
    Function RestarRenglones()
        For i = DataGridView2.Rows.Count - 1 To 0 Step -1
            If DataGridView2.Rows(i).Cells(1).Value = Nothing Then
                If Not DataGridView2.Rows(i).IsNewRow Then
                    DataGridView2.Rows.Remove(DataGridView2.Rows(i))
                End If
            End If
        Next i
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        dondeBuscaArticulo = "VentaAFIP"
        buscaArticulo.MdiParent = Principal
        buscaArticulo.Show()
    End Sub

    Private Sub btnPrecio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrecio.Click
        ActualizarArticulo()
        DataGridView1.DataSource = CargoArticulos(txtVacio.Text)
        TextBox4.Select()
        TextBox4.SelectAll()
    End Sub

    ''' <summary>
    ''' SacarCodigoArticulo must run first, because it fills TextBox2, and TextBox18 when empty,
    ''' which the insert reads. OcultoMenus hides this button for non-admin users.
    ''' </summary>
    Private Sub btnArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArticulo.Click
        SacarCodigoArticulo()
        AgregarArticuloNuevo()
        DataGridView1.DataSource = CargoArticulos(TextBox11.Text)
    End Sub

    ''' <summary>
    ''' The next code is the last loaded row's cell 20 plus 1, padded to five digits, so "00412"
    ''' gives "00413". It takes the last row as loaded, so the result is the next code only while
    ''' the table returns rows in code order. An empty grid makes Rows(-1) throw. Without a barcode,
    ''' the article's barcode becomes the same padded code.
    ''' </summary>
    Function SacarCodigoArticulo()
        Dim IA As Double = DataGridView1.Rows.Count - 1       ' Cargo a la variable la cantidad de registro que tengo
        Dim ultimoCodigo As Double = DataGridView1.Rows(IA).Cells(20).Value    ' le sumo 1 al ultimo codigo para sacar el proximo codigo.
        TextBox2.Text = ultimoCodigo + 1
        TextBox2.Text = TextBox2.Text.PadLeft(5, "0")
        If TextBox18.Text = "" Then
            TextBox18.Text = TextBox2.Text.PadLeft(5, "0")
        End If
    End Function

    ''' <summary>
    ''' Undoes btnImprimir: hides the client panel and drops the padding rows so entry can continue.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        GroupBox2.Visible = False
        RestarRenglones()
        TextBox18.Select()
        TextBox18.SelectAll()
    End Sub

    ''' <summary>
    ''' Rewriting Text moves the caret to the start, so it is put back at the end.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        TextBox7.Text = UCase(TextBox7.Text)           ' paso el contenido del textbox a mayusculas
        Dim f As Integer = Len(TextBox7.Text) ' f = letras en el textbox
        TextBox7.SelectionStart = f 'el cursor queda al final del texto
    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        If e.KeyCode = Keys.Enter Then                                             ' Si pulsa Enter
            TextBox4.Select()
            TextBox4.SelectAll()
        End If
    End Sub

    Private Sub DataGridView2_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView2.RowsRemoved
        SumarGrilla()                                               ' funcion que suma la grilla y la muestra en lblTotal
        SumarIva()                                                  ' funcion que suma iva y lo muestra en lblIva
        SumarNeto()                                                 ' funcion que suma neto y lo muestra en lblNeto
    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        If e.KeyCode = Keys.Return Then                                             ' Si pulsa Enter
            TextBox3.Text = "1"
            TextBox3.Select()
        End If
    End Sub

    ''' <summary>
    ''' Input longer than five characters is matched as a barcode in cell 17. Five or fewer is
    ''' padded to five digits ("42" becomes "00042") and matched as an article code in cell 21. Only
    ''' the first match is used; with none, the fields stay as they were. Enter on an empty box
    ''' moves on to Imprimir.
    ''' </summary>
    Friend Sub TextBox18_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox18.KeyDown
        If e.KeyCode = Keys.Escape Then
            dondeBuscaArticulo = "VentaAFIP"
            buscaArticulo.Show()
        End If
        If e.KeyCode = Keys.Enter Then         ' Debe ingresar el codigo de barra
            If TextBox18.Text <> "" Then        'Cuando llaman a factura
                If TextBox18.TextLength > 5 Then
                    For IT As Integer = 0 To DataGridView1.Rows.Count - 1
                        If DataGridView1.Rows(IT).Cells(17).Value.ToString = TextBox18.Text Then
                            DataGridView1.CurrentCell = DataGridView1(17, IT)
                            TextBox2.Text = DataGridView1.Rows(IT).Cells(20).Value.ToString    'Codigo de Articulo
                            ' In the barcode branch the typed barcode is replaced with the article
                            ' code, while txtCodigoBarra keeps the barcode for the grid.
                            TextBox18.Text = DataGridView1.Rows(IT).Cells(20).Value.ToString   'Codigo de Articulo
                            txtRubro.Text = DataGridView1.Rows(IT).Cells(1).Value
                            txtCodigoBarra.Text = DataGridView1.Rows(IT).Cells(17).Value.ToString   ' Codigo Barra
                            If DataGridView1.Rows(IT).Cells(13).Value.ToString <> "" Then   'Precio1
                                TextBox4.Text = Format(DataGridView1.Rows(IT).Cells(13).Value, "0.00")
                            Else
                                TextBox4.Text = 0
                            End If
                            If DataGridView1.Rows(IT).Cells(16).Value.ToString <> "" Then   'Precio CtaCte
                                TextBox20.Text = Format(DataGridView1.Rows(IT).Cells(16).Value, "0.00")
                            Else
                                TextBox20.Text = 0
                            End If
                            TextBox7.Text = DataGridView1.Rows(IT).Cells(0).Value.ToString    ' Finalmente Descripcion
                            If DataGridView1.Rows(IT).Cells(18).Value.ToString <> "" Then   'Stock
                                TextBox6.Text = DataGridView1.Rows(IT).Cells(18).Value
                            Else
                                TextBox6.Text = 0
                            End If
                            If DataGridView1.Rows(IT).Cells(25).Value.ToString <> "" Then   ' Stock minimo
                                txtStockMin.Text = DataGridView1.Rows(IT).Cells(25).Value
                            Else
                                txtStockMin.Text = 0
                            End If
                            If DataGridView1.Rows(IT).Cells(12).Value.ToString <> "" Then   'IVA
                                TextBox9.Text = DataGridView1.Rows(IT).Cells(12).Value
                            Else
                                TextBox9.Text = 21
                            End If
                            TextBox3.Text = "1"
                            VerificarStockMinimo()
                            TextBox3.Select()
                            Exit For
                        End If
                    Next
                Else     'Cuando llaman a remito

                    TextBox18.Text = TextBox18.Text.PadLeft(5, "0")
                    For IT As Integer = 0 To DataGridView1.Rows.Count - 1
                        If DataGridView1.Rows(IT).Cells(21).Value.ToString = TextBox18.Text Then
                            DataGridView1.CurrentCell = DataGridView1(17, IT)
                            TextBox2.Text = DataGridView1.Rows(IT).Cells(20).Value.ToString    'Codigo de Articulo
                            txtRubro.Text = DataGridView1.Rows(IT).Cells(1).Value.ToString
                            txtCodigoBarra.Text = DataGridView1.Rows(IT).Cells(17).Value.ToString   ' Codigo Barra
                            If DataGridView1.Rows(IT).Cells(13).Value.ToString <> "" Then   'Precio1
                                TextBox4.Text = Format(DataGridView1.Rows(IT).Cells(13).Value, "0.00")
                            Else
                                TextBox4.Text = 0
                            End If
                            If DataGridView1.Rows(IT).Cells(16).Value.ToString <> "" Then   'Precio CtaCte
                                TextBox20.Text = Format(DataGridView1.Rows(IT).Cells(16).Value, "0.00")
                            Else
                                TextBox20.Text = 0
                            End If
                            TextBox7.Text = DataGridView1.Rows(IT).Cells(0).Value.ToString    ' Finalmente Descripcion
                            TextBox6.Text = DataGridView1.Rows(IT).Cells(18).Value    'Stock
                            If DataGridView1.Rows(IT).Cells(25).Value.ToString <> "" Then   ' Stock minimo
                                txtStockMin.Text = DataGridView1.Rows(IT).Cells(25).Value
                            Else
                                txtStockMin.Text = 0
                            End If
                            If DataGridView1.Rows(IT).Cells(12).Value.ToString <> "" Then   'IVA
                                TextBox9.Text = DataGridView1.Rows(IT).Cells(12).Value
                            Else
                                TextBox9.Text = 21
                            End If
                            TextBox3.Text = "1"
                            VerificarStockMinimo()
                            TextBox3.Select()
                            Exit For
                        End If
                    Next
                End If
            Else
                btnImprimir.Select()
            End If
        End If
    End Sub

    Function VerificarStockMinimo()
        Return Nothing
    End Function

    ''' <summary>
    ''' Orange marks the focused entry field; each Leave handler restores white.
    ''' </summary>
    Private Sub TextBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Enter
        TextBox2.BackColor = Color.Orange
    End Sub
    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        TextBox2.BackColor = Color.White
    End Sub

    Private Sub TextBox3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Enter
        TextBox3.BackColor = Color.Orange
    End Sub
    Private Sub TextBox3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
        TextBox3.BackColor = Color.White
    End Sub

    Private Sub TextBox4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.Enter
        TextBox4.BackColor = Color.Orange
    End Sub
    Private Sub TextBox4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.Leave
        TextBox4.BackColor = Color.White
    End Sub

    Private Sub TextBox5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Enter
        TextBox5.BackColor = Color.Orange
    End Sub
    Private Sub TextBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Leave
        TextBox5.BackColor = Color.White
    End Sub

    Private Sub TextBox6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.Enter
        TextBox6.BackColor = Color.Orange
    End Sub
    Private Sub TextBox6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.Leave
        TextBox6.BackColor = Color.White
    End Sub

    Private Sub TextBox7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.Enter
        TextBox7.BackColor = Color.Orange
    End Sub
    Private Sub TextBox7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.Leave
        TextBox7.BackColor = Color.White
    End Sub

    Private Sub TextBox9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.Enter
        TextBox9.BackColor = Color.Orange
    End Sub
    Private Sub TextBox9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.Leave
        TextBox9.BackColor = Color.White
    End Sub

    Private Sub TextBox18_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox18.Enter
        TextBox18.BackColor = Color.Orange
    End Sub
    Private Sub TextBox18_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox18.Leave
        TextBox18.BackColor = Color.White
    End Sub

    Private Sub TextBox20_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox20.Enter
        TextBox20.BackColor = Color.Orange
    End Sub
    Private Sub TextBox20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox20.Leave
        TextBox20.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Padding to 50 rows must happen before anything prints or stores stock, since those loops
    ''' index rows 0 to 49 directly.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        SumarRenglones()
        GroupBox2.Show()
        TextBox10.Select()
    End Sub

    Private Sub btnBuscaRem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaRem.Click
        buscaFacturas.MdiParent = Principal
        buscaFacturas.Show()
    End Sub

    ''' <summary>
    ''' The next number is MAX(ID) + 1 as read now, padded to eight digits, so 1234 gives
    ''' "00001235". The string-plus-number addition is numeric because the string holds digits.
    ''' </summary>
    Function CargoUltimoIDVenta()
        'CARGO NRO. DE FACTURA    
        Dim nrofac As String = ""             'Declaro variable para Nro. de factura
        Dim CadenaSQL As String = "SELECT MAX(ID)FROM remitos" 'Tomo ultimo registro de tabla remitos 
        conexfac.Open()
        Dim cmd As New OleDbCommand(CadenaSQL, conexfac)
        Dim myReader As OleDbDataReader
        myReader = cmd.ExecuteReader()
        If myReader.Read() Then
            'cargo la ultima factura y lo guardo en la variable.sumandole 1 al ultimo nr. de factura
            nrofac = myReader.Item(0).ToString + 1
        End If
        myReader.Close()
        conexfac.Close()
        txtRemito.Text = nrofac.PadLeft(8, "0")
    End Function

    ''' <summary>
    ''' "." becomes "," so decimals match the comma the numeric conversions expect. Besides digits
    ''' and the comma, only control keys get through, Enter included.
    ''' </summary>
    Private Sub TextBox18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox18.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = "," Then e.Handled = False
        If e.KeyChar = ControlChars.Cr Then e.Handled = False
    End Sub

    ''' <summary>
    ''' The order is new code, then insert, then reload, so CargoTextsBoxsCliente can find the new
    ''' row. SendKeys queues Enter for whichever control has focus afterwards.
    ''' </summary>
    Private Sub btnAgregarCliente_Click(sender As Object, e As EventArgs) Handles btnAgregarCliente.Click
        SacarCodigoCliente()
        AgregarCliente()

        DataGridView3.DataSource = CargoCliente(txtVacio.Text)       'actualizo la grilla con el ultimo agregado.
        CargoTextsBoxsCliente()
        SendKeys.Send("{ENTER}")
    End Sub

    ''' <summary>
    ''' The next client code is the last row's cell 15 plus 1, padded to four digits, so "0087"
    ''' gives "0088". As with articles, an empty grid makes Rows(-1) throw.
    ''' </summary>
    Function SacarCodigoCliente()
        Dim IC As Double = DataGridView3.Rows.Count - 1         ' Cargo a la variable la cantidad de registro que tengo
        Dim cliente As Double = DataGridView3.Rows(IC).Cells(15).Value  ' le sumo 1 al ultimo codigo para sacar el proximo codigo.
        TextBox10.Text = cliente + 1
        TextBox10.Text = TextBox10.Text.PadLeft(4, "0")
    End Function

    ''' <summary>
    ''' Parameters bind by position, so the order must follow the column list. An empty CUIT is
    ''' stored as "0", an empty condition as "CONS. FINAL", and an empty address, city or province
    ''' as "-".
    ''' </summary>
    Function AgregarCliente()
        conexcli.Open()
        Dim CadenaSQL As String = "insert into clientes (cod_client,razon_soc,cuit,tipo_iva,domicilio,ciudad,provincia) values (@cod_client,@razon_soc,@cuit,@tipo_iva,@domicilio,@ciudad,@provincia)"
        Dim cmd As New OleDbCommand(CadenaSQL, conexcli)
        cmd.Parameters.AddWithValue("@cod_client", TextBox10.Text)                              'cargo codigo de cliente 
        cmd.Parameters.AddWithValue("@razon_soc", TextBox11.Text)                               'cargo el Nombre 
        If TextBox12.Text <> "" Then                                                            'Si tiene CUIT lo guarda 
            cmd.Parameters.AddWithValue("@cuit", TextBox12.Text)
        Else
            cmd.Parameters.AddWithValue("@cuit", "0")
        End If
        If ComboBox1.Text <> "" Then                                                            'Si tiene Condicion lo toma
            cmd.Parameters.AddWithValue("@tipo_iva", ComboBox1.Text)
        Else
            cmd.Parameters.AddWithValue("@tipo_iva", "CONS. FINAL")
        End If
        If TextBox13.Text <> "" Then                                                           'Si tiene Domicilio lo guarda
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
    ''' "RESP. INSCRIPTO" gets the A layout, with net and VAT split out; every other condition,
    ''' blank included, gets B. Print raises PrintPage on this thread before it returns, so the form
    ''' closes only after the page has been drawn from its controls.
    ''' </summary>
    Private Sub btnReImp_Click(sender As Object, e As EventArgs) Handles btnReImp.Click
        esperePlis.Show()
        If ComboBox1.Text = "RESP. INSCRIPTO" Then
            Dim pd As New PrintDocument()
            AddHandler pd.PrintPage, AddressOf Me.print_FacturaA
            pd.Print()
        Else
            Dim pd As New PrintDocument()
            AddHandler pd.PrintPage, AddressOf Me.print_FacturaB
            pd.Print()
        End If
        Close()
        esperePlis.Close()
    End Sub

    ''' <summary>
    ''' HojaImpresion (the "Imprimir" of CajaDiariaAFIP and CajaDiariaAFIP1) prints the invoice chosen as the
    ''' reprint chooses it: A for "RESP. INSCRIPTO", B otherwise.
    ''' </summary>
    Private Sub HojaImpresion_PrintPage(sender As Object, e As PrintPageEventArgs) Handles HojaImpresion.PrintPage
        If ComboBox1.Text = "RESP. INSCRIPTO" Then
            print_FacturaA(sender, e)
        Else
            print_FacturaB(sender, e)
        End If
    End Sub

    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = "," Then e.Handled = False
        If e.KeyChar = ControlChars.Cr Then e.Handled = False
    End Sub

    ''' <summary>
    ''' A click on the "TOTAL $" label opens formFactura; CargoFacturas can change this label's
    ''' text.
    ''' </summary>
    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        formFactura.MdiParent = Principal
        formFactura.Show()
    End Sub

    Private Sub TextBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = "," Then e.Handled = False
        If e.KeyChar = ControlChars.Cr Then e.Handled = False
    End Sub

    ''' <summary>
    ''' Logs in first and only then hands l to CajaDiariaAFIP through Login. The wait form stays up
    ''' for the whole call.
    ''' </summary>
    Private Sub BtnFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFactura.Click
        esperePlis.Show()
        Const servicio As String = "wsfe"  ' Codigo para Factura Electronica de Afip (Identifica la Api que usaremos) https://www.afip.gob.ar/ws/WSASS/WSASS_manual.pdf
        Const rutaCertificado As String = "\\Servidor\AB.Net\certificado.pfx"  ' La ruta donde tenemos nuestro Certificado de Afip.
        Dim destino As String = My.Settings.WSAA ' Url de Produccion de Afip.
        Const contraseña As String = "CERT_PASSWORD"
        l = New LoginClass(servicio, destino, rutaCertificado, contraseña)

        l.hacerLogin()
        CajaDiariaAFIP.Login = l
        CajaDiariaAFIP.MdiParent = Principal
        CajaDiariaAFIP.Show()

        esperePlis.Close()
    End Sub

    Private Sub TextBox20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox20.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = "," Then e.Handled = False
        If e.KeyChar = ControlChars.Cr Then e.Handled = False
    End Sub
    ''' <summary>
    ''' Same flow as Factura, handing the login to CajaDiariaAFIP1.
    ''' </summary>
    Private Sub BtnNotaCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotaCredito.Click
        esperePlis.Show()
        Const servicio As String = "wsfe"  ' Codigo para Factura Electronica de Afip (Identifica la Api que usaremos) https://www.afip.gob.ar/ws/WSASS/WSASS_manual.pdf
        Const rutaCertificado As String = "\\Servidor\AB.Net\certificado.pfx"  ' La ruta donde tenemos nuestro Certificado de Afip.
        Dim destino As String = My.Settings.WSAA ' Url de Produccion de Afip.
        Const contraseña As String = "CERT_PASSWORD"
        l = New LoginClass(servicio, destino, rutaCertificado, contraseña)

        l.hacerLogin()
        CajaDiariaAFIP1.Login = l
        CajaDiariaAFIP1.MdiParent = Principal
        CajaDiariaAFIP1.Show()

        esperePlis.Close()
    End Sub

    ''' <summary>
    ''' Walks rows 0 to 49, so the grid must be padded first; blank codes are skipped. Each line
    ''' runs its own update, so on a failure the lines already updated stay updated and the rest are
    ''' not. LIKE without wildcards matches the code exactly unless it contains _ or %.
    ''' </summary>
    Function GuardarStockArticuloResta()
        Try
            For c As Integer = 0 To 49
                If DataGridView2.Rows(c).Cells(0).Value <> "" Then
                    conexart.Open()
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
    ''' CLng throws on a non-numeric number. When a receipt is found, its stored totals are written
    ''' straight into the labels instead of being recomputed, and txtRemito is replaced by nroletra
    ''' padded to eight digits. The txtLetraNro value set here is the key CargoFacturasArticulos
    ''' uses to fetch the lines.
    ''' </summary>
    Function CargoFacturas()
        conexfac.Open()
        Try
            Dim dtFacturas As New DataTable
            Dim adFacturas As New OleDbDataAdapter("SELECT * FROM remitos WHERE id = @id", conexfac)
            adFacturas.SelectCommand.Parameters.AddWithValue("@id", CLng(txtRemito.Text))
            adFacturas.Fill(dtFacturas)
            If dtFacturas.Rows.Count <> 0 Then
                If dtFacturas.Rows(0).Item("tipocomp").ToString() = "Factura C" Then
                    btnReImp.Visible = True
                End If

                TextBox10.Text = dtFacturas.Rows(0).Item("codcli").ToString()
                TextBox11.Text = dtFacturas.Rows(0).Item("razonsoc").ToString()
                TextBox12.Text = dtFacturas.Rows(0).Item("cuit").ToString()
                TextBox13.Text = dtFacturas.Rows(0).Item("domicilio").ToString()
                TextBox14.Text = dtFacturas.Rows(0).Item("ciudad").ToString()
                TextBox15.Text = dtFacturas.Rows(0).Item("provincia").ToString()
                ComboBox1.Text = dtFacturas.Rows(0).Item("tipoiva").ToString()
                txtFecha.Text = Format(dtFacturas.Rows(0).Item("fecha"), "dd/MM/yyyy")
                Label8.Text = dtFacturas.Rows(0).Item("operacion").ToString()
                lblNeto.Text = Format(dtFacturas.Rows(0).Item("neto"), "0.00")
                lblIva.Text = Format(dtFacturas.Rows(0).Item("iva"), "0.00")
                txtNeto10.Text = Format(dtFacturas.Rows(0).Item("neto10"), "0.00")
                txtIva10.Text = Format(dtFacturas.Rows(0).Item("iva10"), "0.00")
                txtNeto21.Text = Format(dtFacturas.Rows(0).Item("neto21"), "0.00")
                txtIva21.Text = Format(dtFacturas.Rows(0).Item("iva21"), "0.00")
                lblTotal.Text = Format(dtFacturas.Rows(0).Item("total"), "0.00")
                TextBox8.Text = dtFacturas.Rows(0).Item("nroletra").ToString()
                txtNum.Text = dtFacturas.Rows(0).Item("nroletra").ToString()

                txtCae.Text = dtFacturas.Rows(0).Item("cae").ToString()
                txtVtoCae.Text = Format(dtFacturas.Rows(0).Item("vto"), "dd/MM/yyyy")
                txtQR.Text = dtFacturas.Rows(0).Item("codigoqr").ToString()
                txtRemito.Text = txtNum.Text.PadLeft(8, "0")
                txtLetraNro.Text = dtFacturas.Rows(0).Item("letranro").ToString()
                GroupBox2.Visible = True
                txtRemito.Select()
                txtRemito.SelectAll()
            Else
                GroupBox2.Visible = False
                txtRemito.Text = ""
                txtLetraNro.Text = ""
                txtRemito.Select()
            End If
        Finally
            ' Must close before CargoFacturasArticulos, which opens the same connection. That call
            ' runs even when nothing was found, with txtLetraNro emptied, so it loads no lines.
            conexfac.Close()
        End Try
        CargoFacturasArticulos() 'llamo a la funcion para cargar en la grilla los articulos del comprobante.
        MostrarNumerosFilas()
    End Function

    ''' <summary>
    ''' Lines are added in the grid's column order; stored rows with an empty codigo are skipped.
    ''' </summary>
    Function CargoFacturasArticulos()
        conexfac.Open()
        Dim dtArticulos As New DataTable
        Dim adArticulos As New OleDbDataAdapter("SELECT * FROM articulos WHERE letranro LIKE @letranro", conexfac)
        adArticulos.SelectCommand.Parameters.AddWithValue("@letranro", txtLetraNro.Text)
        adArticulos.Fill(dtArticulos)
        If dtArticulos.Rows.Count <> 0 Then
            For i As Integer = 0 To dtArticulos.Rows.Count - 1
                If dtArticulos.Rows(i).Item("codigo").ToString() <> "" Then
                    'Cargo en la grilla los datos del articulo.
                    DataGridView2.Rows.Add(dtArticulos.Rows(i).Item("codigo").ToString(), dtArticulos.Rows(i).Item("descripcion").ToString(),
                                             Format(dtArticulos.Rows(i).Item("cantidad"), "0.00"), Format(dtArticulos.Rows(i).Item("unitario"), "0.00"),
                                             Format(dtArticulos.Rows(i).Item("total"), "0.00"), dtArticulos.Rows(i).Item("iva"), dtArticulos.Rows(i).Item("neto"),
                                             dtArticulos.Rows(i).Item("tasaiva"), dtArticulos.Rows(i).Item("totalneto"), dtArticulos.Rows(i).Item("tributototal"),
                                             dtArticulos.Rows(i).Item("tributo"), dtArticulos.Rows(i).Item("rubro"), dtArticulos.Rows(i).Item("codbarra"))

                End If
            Next i
        End If
        conexfac.Close()
    End Function

    ''' <summary>
    ''' Always uses the A layout, whatever the client's condition.
    ''' </summary>
    Private Sub LblTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTotal.Click
        Dim pd As New PrintDocument()
        AddHandler pd.PrintPage, AddressOf Me.print_FacturaA
        pd.Print()
    End Sub

    ''' <summary>
    ''' Stops at Count - 2 to leave the new-row placeholder unnumbered. Three lines plus the
    ''' placeholder give Count 4 and row numbers 1 to 3.
    ''' </summary>
    Function MostrarNumerosFilas()
        Dim f As Integer
        If DataGridView2.Rows.Count > 0 Then
            For f = 0 To DataGridView2.Rows.Count - 2
                DataGridView2.Rows(f).HeaderCell.Value = (f + 1).ToString()
            Next
        End If
    End Function

    ''' <summary>
    ''' With a number, the grid and fields are cleared first so a reload never stacks on the current
    ''' sale. The lines are padded after loading so reprinting can index rows 0 to 49, and the
    ''' buttons are locked so a stored receipt can only be reprinted. With an empty box, the next
    ''' number is proposed instead.
    ''' </summary>
    Friend Sub txtRemito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRemito.KeyDown
        If e.KeyCode = Keys.Escape Then
            buscaFacturas.MdiParent = Principal
            buscaFacturas.Show()
        End If

        If e.KeyCode = Keys.Return Then
            If txtRemito.Text <> "" Then
                BorrarRenglones()
                BlanquearArt()
                BlanquearCli()
                CargoFacturas()
                SumarRenglones()
                BloquearBotones()
                MostrarNumerosFilas()
            Else
                'CARGO NRO. DE FACTURA    
                Dim nrofac As String = ""             'Declaro variable para Nro. de factura
                Dim CadenaSQL As String = "SELECT MAX(ID)FROM remitos" 'Tomo ultimo registro de tabla remitos 
                conexfac.Open()
                Dim cmd As New OleDbCommand(CadenaSQL, conexfac)
                Dim myReader As OleDbDataReader
                myReader = cmd.ExecuteReader()
                If myReader.Read() Then
                    'cargo la ultima factura y lo guardo en la variable.sumandole 1 al ultimo nr. de factura
                    nrofac = myReader.Item(0).ToString + 1
                End If
                myReader.Close()
                conexfac.Close()
                txtRemito.Text = nrofac.PadLeft(8, "0")
                TextBox2.Select()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing raises RowsRemoved, which reruns the three sums on the empty grid; CargoFacturas
    ''' then overwrites those labels with the stored totals.
    ''' </summary>
    Function BorrarRenglones()
        DataGridView2.Rows.Clear()
    End Function

    Function BlanquearCli()
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        TextBox13.Text = ""
        TextBox14.Text = ""
        TextBox15.Text = ""
        ComboBox1.Text = ""
    End Function

    ''' <summary>
    ''' Only the exact text "si" counts as admin.
    ''' </summary>
    Function OcultoMenus()
        If Admin <> "si" Then
            btnArticulo.Visible = False
        End If
    End Function

    Private Sub txtRemito_Click(sender As Object, e As EventArgs) Handles txtRemito.Click
        txtRemito.SelectAll()
    End Sub

    ''' <summary>
    ''' Leaves reprint as the only action on a receipt that was already issued.
    ''' </summary>
    Function BloquearBotones()
        btnReImp.Visible = True            ' Boton para Re-Imprimir mostrando
        btnImprimir.Enabled = False        ' Blockeo Boton Imprimir
        btnFactura.Enabled = False         ' Blockeo Boton Factura
        btnNotaCredito.Enabled = False         ' Blockeo Boton Nota Credito
        btnCancelar.Enabled = False        ' Blockeo Boton Cancelar
    End Function

    ''' <summary>
    ''' Coordinates are in hundredths of an inch, the default unit of a printer page. Each step of
    ''' 15 is 0.15 inch, and the amount column at 240 sits 2.4 inches in. Rows 0 to 49 are read,
    ''' as many as the grid holds. An exception ends the page with what was already drawn and
    ''' shows the message.
    ''' </summary>
    Function print_FacturaA(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim printFont As New Font("Consolas", 8)
            Dim printFont2 As New Font("Arial", 10, FontStyle.Bold)
            Dim printFont3 As New Font("Arial", 12, FontStyle.Bold)
            Dim Top As Integer = 0
            Dim Left As Integer = 0

            'AJUSTO EL ENCABEZADO PARA LA FACTURA.
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)
            Top = Top + 20
            e.Graphics.DrawString("COMERCIO EJEMPLO", printFont3, Brushes.Black, Left + 70, Top)
            Top = Top + 30
            e.Graphics.DrawString("TITULAR EJEMPLO", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("CUIT: 20000000000", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("CALLE EJEMPLO 123", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("LOCALIDAD - PROVINCIA", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("Inicio de Actividades 25/03/13", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("IVA RESPONSABLE INSCRIPTO", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)

            'IMPRIMO EN TICKET EL TIPO DE FACTURA
            Top = Top + 20
            e.Graphics.DrawString("Factura A (Codigo 01)", printFont3, Brushes.Black, Left + 10, Top)

            'IMPRIMO EL NUMERO DE FACTURA
            Top = Top + 20
            ' Only the part after the dash comes from txtRemito; the part before it is fixed text.
            e.Graphics.DrawString("Numero: 0006 - " & txtRemito.Text, printFont, Brushes.Black, Left + 10, Top)

            'IMPRIMO FECHA DE FACTURA
            Top = Top + 15
            e.Graphics.DrawString("Fecha: " & txtFecha.Text, printFont, Brushes.Black, Left + 10, Top)

            'IMPRIMO HORA DE FACTURA
            Top = Top + 15
            ' Prints the current time, so a reprint shows when it was reprinted, not when the
            ' receipt was issued.
            e.Graphics.DrawString("Hora: " & System.DateTime.Now.ToShortTimeString(), printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)

            'AGREGO EL NOMBRE DEL CLIENTE
            Top = Top + 20
            e.Graphics.DrawString(TextBox11.Text, printFont, Brushes.Black, Left + 10, Top)

            'AGREGO EL DNI / CUIT DEL CLIENTE

            Top = Top + 15
            e.Graphics.DrawString(TextBox12.Text, printFont, Brushes.Black, Left + 10, Top)


            'AGREGO LA CONDICION IVA DEL CLIENTE
            Top = Top + 15
            e.Graphics.DrawString(ComboBox1.Text, printFont, Brushes.Black, Left + 10, Top)

            'AGREGO EL DOMICILIO DEL CLIENTE
            Top = Top + 15
            e.Graphics.DrawString(TextBox13.Text, printFont, Brushes.Black, Left + 10, Top)

            'AGREGO LA CIUDAD Y LA PROVINCIA DEL CLIENTE
            Top = Top + 15
            e.Graphics.DrawString(TextBox14.Text & " - " & TextBox15.Text, printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)

            Top = Top + 5

            'Recorrer el DataGridView como si fuera una tabla, para agregar las filas.
            Dim i As Integer = 0
            ' Each line prints quantity x net unit = (rate), then the net total at 240 and the
            ' description below. Blank padding rows are skipped, and an unpadded grid ends early.
            Do Until (i >= 50 Or i >= DataGridView2.Rows.Count)
                If DataGridView2.Rows(i).Cells(0).Value <> "" Then
                    Top = Top + 15
                    e.Graphics.DrawString(DataGridView2.Rows(i).Cells(2).Value & " x " & DataGridView2.Rows(i).Cells(6).Value & " =      (" & DataGridView2.Rows(i).Cells(7).Value & ")",
                                          printFont, Brushes.Black, Left, Top)
                    e.Graphics.DrawString(DataGridView2.Rows(i).Cells(8).Value, printFont, Brushes.Black, Left + 240, Top)

                    'AGREGO LA DESCRIPCION DEL ARTICULO.
                    Top = Top + 15
                    e.Graphics.DrawString(DataGridView2.Rows(i).Cells(1).Value, printFont, Brushes.Black, Left, Top)


                End If
                i += 1
            Loop

            Top = Top + 20

            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)
            Top = Top + 30
            'IMPRIMO EL TOTAL NETO Y LAS SIGLAS PARA LA FACTURA
            e.Graphics.DrawString("TOTAL NETO $ " & lblNeto.Text, printFont, Brushes.Black, Left + 10, Top)


            'AGREGO ESTO PARA SEPARAR EL TOTAL NETO DEL TOTAL IVA.
            Top = Top + 20

            'IMPRIMO EL TOTAL IVA21 Y LAS SIGLAS PARA LA FACTURA
            e.Graphics.DrawString("TOTAL IVA 21% $ " & txtIva21.Text, printFont, Brushes.Black, Left + 10, Top)

            'AGREGO ESTO PARA SEPARAR EL TOTAL IVA21 DEL TOTAL IVA10
            Top = Top + 20

            'IMPRIMO EL TOTAL IVA10 Y LAS SIGLAS PARA LA FACTURA
            e.Graphics.DrawString("TOTAL IVA 10,5% $ " & txtIva10.Text, printFont, Brushes.Black, Left + 10, Top)

            'AGREGO ESTO PARA SEPARAR EL TOTAL IVA10 DEL TOTAL.
            Top = Top + 20

            'IMPRIMO EL TOTAL DE LA FACTURA TIPO A
            e.Graphics.DrawString("TOTAL $ " & lblTotal.Text, printFont3, Brushes.Black, Left + 60, Top)

            ' txtQR holds a file path; the QR image is loaded from that file at print time.
            Top = Top + 20
            'IMPRIMO EL CODIGO QR
            Using qr = Image.FromFile(txtQR.Text)
                e.Graphics.DrawImage(qr, 10, Top)
            End Using

            'IMPRIMO EL CAE
            Top = Top + 30
            e.Graphics.DrawString("CAE: " & txtCae.Text, printFont2, Brushes.Black, Left + 110, Top)

            Top = Top + 20
            e.Graphics.DrawString("Vto CAE: " & txtVtoCae.Text, printFont2, Brushes.Black, Left + 110, Top)
            Top = Top + 30
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)
            ' Everything goes on one page; anything drawn below the printable area is lost.
            e.HasMorePages = False
        Catch ex As Exception
            MessageBox.Show("ERROR: " & ex.Message, "Administrador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Same page as print_FacturaA without the net and VAT split. Lines show quantity x unit price
    ''' with VAT = line total, and only the grand total is printed.
    ''' </summary>
    Function print_FacturaB(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim printFont As New Font("Consolas", 8)
            Dim printFont2 As New Font("Arial", 10, FontStyle.Bold)
            Dim printFont3 As New Font("Arial", 12, FontStyle.Bold)
            Dim Top As Integer = 0
            Dim Left As Integer = 0

            'AJUSTO EL ENCABEZADO PARA LA FACTURA.
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)
            Top = Top + 20
            e.Graphics.DrawString("COMERCIO EJEMPLO", printFont3, Brushes.Black, Left + 70, Top)
            Top = Top + 30
            e.Graphics.DrawString("TITULAR EJEMPLO", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("CUIT: 20000000000", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("CALLE EJEMPLO 123", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("LOCALIDAD - PROVINCIA", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("Inicio de Actividades 25/03/13", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("IVA RESPONSABLE INSCRIPTO", printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)

            'IMPRIMO EN TICKET EL TIPO DE FACTURA
            Top = Top + 20
            e.Graphics.DrawString("Factura B (Codigo 06)", printFont3, Brushes.Black, Left + 10, Top)

            'IMPRIMO EL NUMERO DE FACTURA
            Top = Top + 20
            e.Graphics.DrawString("Numero: 0006 - " & txtRemito.Text, printFont, Brushes.Black, Left + 10, Top)

            'IMPRIMO FECHA DE FACTURA
            Top = Top + 15
            e.Graphics.DrawString("Fecha: " & txtFecha.Text, printFont, Brushes.Black, Left + 10, Top)

            'IMPRIMO HORA DE FACTURA
            Top = Top + 15
            e.Graphics.DrawString("Hora: " & System.DateTime.Now.ToShortTimeString(), printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)

            'AGREGO EL NOMBRE DEL CLIENTE
            Top = Top + 20
            e.Graphics.DrawString(TextBox11.Text, printFont, Brushes.Black, Left + 10, Top)

            'AGREGO EL DNI / CUIT DEL CLIENTE
            Top = Top + 15
            e.Graphics.DrawString(TextBox12.Text, printFont, Brushes.Black, Left + 10, Top)


            'AGREGO LA CONDICION IVA DEL CLIENTE
            Top = Top + 15
            e.Graphics.DrawString(ComboBox1.Text, printFont, Brushes.Black, Left + 10, Top)


            'AGREGO EL DOMICILIO DEL CLIENTE
            Top = Top + 15
            e.Graphics.DrawString(TextBox13.Text, printFont, Brushes.Black, Left + 10, Top)

            'AGREGO CUIDAD Y PROVINCIA DEL CLIENTE
            Top = Top + 15
            e.Graphics.DrawString(TextBox14.Text & " - " & TextBox15.Text, printFont, Brushes.Black, Left + 10, Top)
            Top = Top + 15
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)

            Top = Top + 5

            'Recorrer el DataGridView como si fuera una tabla, para agregar las filas.
            Dim i As Integer = 0
            ' Reads columns 3 and 4, the VAT-inclusive unit price and line total, instead of the
            ' net columns the A layout uses.
            Do Until (i >= 50)
                If DataGridView2.Rows(i).Cells(0).Value <> "" Then

                    Top = Top + 15
                    e.Graphics.DrawString(DataGridView2.Rows(i).Cells(2).Value & " x " & DataGridView2.Rows(i).Cells(3).Value & " = ", printFont, Brushes.Black, Left, Top)
                    e.Graphics.DrawString(DataGridView2.Rows(i).Cells(4).Value, printFont, Brushes.Black, Left + 240, Top)

                    'AGREGO LA DESCRIPCION DEL ARTICULO.
                    Top = Top + 15
                    e.Graphics.DrawString(DataGridView2.Rows(i).Cells(1).Value, printFont, Brushes.Black, Left, Top)

                End If
                i += 1
            Loop

            Top = Top + 20

            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)
            Top = Top + 20
            e.Graphics.DrawString("TOTAL $ " & lblTotal.Text, printFont3, Brushes.Black, Left + 60, Top)

            Top = Top + 20
            'IMPRIMO EL CODIGO QR
            Using qr = Image.FromFile(txtQR.Text)
                e.Graphics.DrawImage(qr, 10, Top)
            End Using

            'IMPRIMO EL CAE
            Top = Top + 30
            e.Graphics.DrawString("CAE: " & txtCae.Text, printFont2, Brushes.Black, Left + 110, Top)

            Top = Top + 20
            e.Graphics.DrawString("Vto CAE: " & txtVtoCae.Text, printFont2, Brushes.Black, Left + 110, Top)
            Top = Top + 30
            e.Graphics.DrawString("_____________________________________", printFont2, Brushes.Black, Left, Top)
            e.HasMorePages = False
        Catch ex As Exception
            MessageBox.Show("ERROR: " & ex.Message, "Administrador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

End Class
