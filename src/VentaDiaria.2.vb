Imports System.Data.OleDb

Partial Public Class VentaDiaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' conexart serves the articulos lookups and writes. conexrem serves the sale headers and line
    ''' items. Every method opens the connection on entry and closes it on exit, so it must be
    ''' closed when a method is called.
    ''' </summary>
    Dim conexart As OleDbConnection
    Dim conexrem As OleDbConnection
    Dim cantidad As Double
    Dim iva As Double

    Friend WithEvents txtFecha As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnVenta As System.Windows.Forms.Button
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Private Sub TextBox10_KeyDown(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.Escape Then
            dondeBuscaCliente = "VentaDiaria"
            buscaCliente.Show()
        End If

        If e.KeyCode = Keys.Enter Then
            ' Codes shorter than 4 characters are padded with zeros, so "7" becomes "0007". Longer
            ' codes are kept as they are.
            TextBox10.Text = TextBox10.Text.PadLeft(4, "0")

            ' Only the first matching row is used. With no match, the customer fields keep their
            ' previous values.
            For Fila As Integer = 0 To (DataGridView3.Rows.Count - 1)

                If DataGridView3.Rows(Fila).Cells(16).Value = TextBox10.Text Then

                    DataGridView3.CurrentCell = DataGridView3(16, Fila)

                    TextBox11.Text = DataGridView3.Rows(Fila).Cells(0).Value
                    TextBox12.Text = DataGridView3.Rows(Fila).Cells(1).Value
                    TextBox13.Text = DataGridView3.Rows(Fila).Cells(3).Value
                    TextBox14.Text = DataGridView3.Rows(Fila).Cells(4).Value
                    TextBox15.Text = DataGridView3.Rows(Fila).Cells(6).Value
                    ' Only this cell goes through ToString. The others are assigned as they come.
                    TextBox8.Text = DataGridView3.Rows(Fila).Cells(14).Value.ToString
                    ComboBox1.Text = DataGridView3.Rows(Fila).Cells(2).Value
                    TextBox11.Select()
                    Exit For
                End If
            Next Fila
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

        dondeBuscaCliente = "VentaDiaria"
        buscaCliente.Show()

    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs)

        Me.Close()

    End Sub

    Public Function ActualizarArticulo()
        conexart.Open()

        Dim sql As String = "UPDATE articulos SET cod_art = @cod_art ,fechaact = @fechaact ,neto1 = @neto1 ,neto2 = @neto2 WHERE cod_art = @cod_art"

        Dim cmd As New OleDbCommand(sql, conexart)

        ' OLE DB matches parameters by position, so the order of these calls must follow the order
        ' of the placeholders in the SQL.
        cmd.Parameters.AddWithValue("@cod_art", TextBox18.Text)
        ' The date is stored as dd/MM/yyyy text.
        cmd.Parameters.AddWithValue("@fechaact", DateTime.Now.ToString("dd/MM/yyyy"))
        cmd.Parameters.AddWithValue("@neto1", TextBox4.Text)
        cmd.Parameters.AddWithValue("@neto2", TextBox20.Text)

        cmd.ExecuteNonQuery()

        conexart.Close()

    End Function
    Public Function AgregarArticuloNuevo()

        conexart.Open()

        Dim sql2 As String = "insert into articulos (cod_art,codbarra,descripcion,stock,fechaact,neto1) values (@cod_art,@codbarra,@descripcion,@stock,@fechaact,@neto1)"

        Dim cmd2 As New OleDbCommand(sql2, conexart)

        cmd2.Parameters.AddWithValue("@cod_art", TextBox2.Text)
        cmd2.Parameters.AddWithValue("@codbarra", TextBox18.Text)
        cmd2.Parameters.AddWithValue("@descripcion", TextBox7.Text)
        ' An empty stock or price is saved as 0 instead of an empty string.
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
        ' Reloads the grid that TextBox18 lookups search, so the new item can be found there.
        DataGridView1.DataSource = CargoArticulos(txtFecha.Text)
    End Function


    ''' <summary>
    ''' Walks indexes 0 to 49 and adds one row for every empty row it meets. Each empty row adds the
    ''' next index, so rows 0 to 49 always exist afterwards, as GuardarVentaDiariaArticulos needs.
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
    Public Function RestarRenglones()

        Dim ultimaFila As Integer = DataGridView2.Rows.Count - 1

        ' Goes from the last row back to the first so that removing a row never shifts a row still
        ' to be checked.
        For i = ultimaFila To 0 Step -1

            ' Tests the description column, not the code, so this removes the blank rows that
            ' SumarRenglones added.
            If DataGridView2.Rows(i).Cells(1).Value = Nothing Then
                ' The uncommitted new row at the bottom cannot be removed, so it is left in place.
                If Not DataGridView2.Rows(i).IsNewRow Then
                    DataGridView2.Rows.Remove(DataGridView2.Rows(i))
                End If

            End If
        Next

    End Function
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        dondeBuscaArticulo = "VentaDiaria"
        buscaArticulo.MdiParent = Principal
        buscaArticulo.Show()
    End Sub

    Private Sub btnPrecio_Click(sender As Object, e As EventArgs)
        Articulos.TextBox1.Text = TextBox18.Text
        Articulos.MdiParent = Principal
        Articulos.Show()
        Articulos.BuscarArticulo()
        Articulos.TextBox2.Select()
    End Sub

    Private Sub btnArticulo_Click(sender As Object, e As EventArgs)
        ' Must run before the copy below, because it may fill TextBox18 with the new code.
        SacarCodigoArticulo()
        Articulos.TextBox9.Text = TextBox18.Text
        Articulos.MdiParent = Principal
        Articulos.Show()
        Articulos.SacarCodigoArticuloNuevo()
        Articulos.CompletarCeros()
        Articulos.TextBox2.Select()
    End Sub

    ''' <summary>
    ''' Next item code is MAX(codigo) + 1, padded to 5 digits. For example, a maximum of 123 gives
    ''' "00124".
    ''' </summary>
    Public Function SacarCodigoArticulo()

        Dim NumeroCodigo As String = ""

        Dim sql As String = "SELECT MAX(codigo)" + "FROM articulos"

        conexart.Open()
        Dim cmd As New OleDbCommand(sql, conexart)
        Dim dr As OleDbDataReader = cmd.ExecuteReader

        If dr.Read() Then
            ' The text result is converted to a number by VB before 1 is added, and the sum is
            ' then stored back as text.
            NumeroCodigo = dr(0).ToString() + 1

        End If

        dr.Close()
        conexart.Close()
        TextBox2.Text = NumeroCodigo.PadLeft(5, "0")
        ' An item with no barcode entered gets its own code as its barcode.
        If TextBox18.Text = "" Then
            TextBox18.Text = TextBox2.Text.PadLeft(5, "0")
        End If

    End Function

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs)
        GroupBox2.Visible = False

        ' Removes the padding rows that btnImprimir_Click added.
        RestarRenglones()

        TextBox18.Select()
        TextBox18.SelectAll()

    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs)
        ' Replacing Text puts the caret back at the start, so it is moved to the end. As a result,
        ' editing in the middle of the text jumps the caret to the end.
        TextBox7.Text = UCase(TextBox7.Text)
        Dim fin As Integer = Len(TextBox7.Text)
        TextBox7.SelectionStart = fin
    End Sub

    Private Sub TextBox7_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            TextBox4.Select()
            TextBox4.SelectAll()
        End If
    End Sub


    ''' <summary>
    ''' Fires once per removed row, so RestarRenglones recomputes the totals after every row it
    ''' drops.
    ''' </summary>
    Private Sub DataGridView2_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs)

        SumarGrilla()
        SumarIva()
        SumarNeto()

    End Sub


    Private Sub TextBox9_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Enter on the tax rate resets the quantity to 1 and moves focus there.
            TextBox3.Text = "1"
            TextBox3.Select()
        End If
    End Sub

    Private Sub TextBox18_KeyDown(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.Escape Then
            dondeBuscaArticulo = "VentaDiaria"
            buscaArticulo.Show()
        End If

        If e.KeyCode = Keys.Enter Then

            Dim file As String
            file = TextBox18.Text

            If TextBox18.Text <> "" Then
                ' More than 5 characters is treated as a barcode and matched against column 17.
                ' Anything shorter is a code, padded to 5 digits and matched against column 21.
                ' For example, "42" becomes "00042".
                If TextBox18.TextLength > 5 Then
                    For Fila As Integer = 0 To (DataGridView1.Rows.Count - 1)

                        If DataGridView1.Rows(Fila).Cells(17).Value.ToString = TextBox18.Text Then

                            DataGridView1.CurrentCell = DataGridView1(17, Fila)

                            TextBox2.Text = DataGridView1.Rows(Fila).Cells(20).Value.ToString
                            ' Replaces the scanned barcode with the item code from column 20, so
                            ' later updates use the code.
                            TextBox18.Text = DataGridView1.Rows(Fila).Cells(20).Value.ToString
                            If DataGridView1.Rows(Fila).Cells(13).Value.ToString <> "" Then
                                ' A price of 12.5 shows as "12.50", with the decimal separator of
                                ' the current culture. A blank price shows 0.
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
                                ' A blank tax rate defaults to 21.
                                TextBox9.Text = 21
                            End If

                            ' Quantity is preset to 1 and gets focus, so a scan followed by Enter
                            ' is enough to take a unit.
                            TextBox3.Text = "1"


                            VerificarStockMinimo()

                            TextBox3.Select()
                            Exit For
                        End If

                    Next Fila

                Else
                    TextBox18.Text = TextBox18.Text.PadLeft(5, "0")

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

                ' Enter on an empty field moves on to the sale button.
                btnVenta.Select()

            End If

        End If
    End Sub


    Function VerificarStockMinimo()

    End Function

    ''' <summary>
    ''' Each field turns dark gray while it has focus and white again when focus leaves.
    ''' </summary>
    Private Sub TextBox2_Enter(sender As Object, e As EventArgs)
        TextBox2.BackColor = Color.DarkGray
    End Sub
    Private Sub TextBox2_Leave(sender As Object, e As EventArgs)
        TextBox2.BackColor = Color.White
    End Sub

    Private Sub TextBox3_Enter(sender As Object, e As EventArgs)
        TextBox3.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox3_Leave(sender As Object, e As EventArgs)
        TextBox3.BackColor = Color.White
    End Sub

    Private Sub TextBox4_Enter(sender As Object, e As EventArgs)
        TextBox4.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox4_Leave(sender As Object, e As EventArgs)
        TextBox4.BackColor = Color.White
    End Sub

    Private Sub TextBox5_Enter(sender As Object, e As EventArgs)
        TextBox5.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox5_Leave(sender As Object, e As EventArgs)
        TextBox5.BackColor = Color.White
    End Sub

    Private Sub TextBox6_Enter(sender As Object, e As EventArgs)
        TextBox6.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox6_Leave(sender As Object, e As EventArgs)
        TextBox6.BackColor = Color.White
    End Sub

    Private Sub TextBox7_Enter(sender As Object, e As EventArgs)
        TextBox7.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox7_Leave(sender As Object, e As EventArgs)
        TextBox7.BackColor = Color.White
    End Sub

    Private Sub TextBox9_Enter(sender As Object, e As EventArgs)
        TextBox9.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox9_Leave(sender As Object, e As EventArgs)
        TextBox9.BackColor = Color.White
    End Sub

    Private Sub TextBox18_Enter(sender As Object, e As EventArgs)
        TextBox18.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox18_Leave(sender As Object, e As EventArgs)
        TextBox18.BackColor = Color.White
    End Sub

    Private Sub TextBox20_Enter(sender As Object, e As EventArgs)
        TextBox20.BackColor = Color.DarkGray
    End Sub

    Private Sub TextBox20_Leave(sender As Object, e As EventArgs)
        TextBox20.BackColor = Color.White
    End Sub

    Public Function GuardarVentaDiaria()
        Try
            conexrem.Open()

            Dim sql As String = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,cuidad,provincia,tipocomp,estado,mes,operacion,nroletra,dolar,fecha,hora,total,neto,iva,tributos,usuario,jornada) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@cuidad,@provincia,@tipocomp,@estado,@mes,@operacion,@nroletra,@dolar,@fecha,@hora,@total,@neto,@iva,@tributos,@usuario,@jornada)"

            Dim cmd As New OleDbCommand(sql, conexrem)

            ' OLE DB binds placeholders by position, not by name, so these AddWithValue calls must
            ' stay in the same order as the columns in the SQL.
            cmd.Parameters.AddWithValue("@codcli", TextBox10.Text)
            cmd.Parameters.AddWithValue("@razonsoc", TextBox11.Text)
            cmd.Parameters.AddWithValue("@cuit", TextBox12.Text)
            cmd.Parameters.AddWithValue("@tipoiva", ComboBox1.Text)
            cmd.Parameters.AddWithValue("@domicilio", TextBox13.Text.ToString)
            cmd.Parameters.AddWithValue("@cuidad", TextBox14.Text.ToString)
            cmd.Parameters.AddWithValue("@provincia", TextBox15.Text.ToString)
            ' This value is the only difference from GuardarVentaDiariaCC, which writes
            ' "VentCtaCte".
            cmd.Parameters.AddWithValue("@tipocomp", "VentaCdo")
            cmd.Parameters.AddWithValue("@estado", "Emitido")
            ' Converting the text uses the current culture, and text that is not a date throws.
            ' The Catch below then reports the sale as not saved.
            Dim datea2 As Date
            datea2 = txtFecha.Text
            ' Stores the full month name in the language of the current culture.
            cmd.Parameters.AddWithValue("@mes", Format(datea2, "MMMM"))
            cmd.Parameters.AddWithValue("@operacion", Label8.Text)
            cmd.Parameters.AddWithValue("@nroletra", txtRemito.Text)
            cmd.Parameters.AddWithValue("@dolar", 0)
            cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
            cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
            cmd.Parameters.AddWithValue("@total", lblTotal.Text)
            ' Net, tax and other charges are stored as 0. Only the total from lblTotal is saved.
            cmd.Parameters.AddWithValue("@neto", 0)
            cmd.Parameters.AddWithValue("@iva", 0)
            cmd.Parameters.AddWithValue("@tributos", 0)
            cmd.Parameters.AddWithValue("@usuario", Usuario)
            cmd.Parameters.AddWithValue("@jornada", Jornada)

            Dim ultimoid As Integer = cmd.ExecuteScalar

            conexrem.Close()
        Catch ex As Exception
            ' Close may be called on a connection that is already closed, so this also runs safely
            ' when Open was the call that failed.
            conexrem.Close()
            MsgBox("NO SE PUDO GUARDAR LA VENTA DIARIA")

        End Try
    End Function
    Public Function GuardarVentaDiariaCC()
        Try
            conexrem.Open()

            Dim sql As String = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,cuidad,provincia,tipocomp,estado,mes,operacion,nroletra,dolar,fecha,hora,total,neto,iva,tributos,usuario,jornada) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@cuidad,@provincia,@tipocomp,@estado,@mes,@operacion,@nroletra,@dolar,@fecha,@hora,@total,@neto,@iva,@tributos,@usuario,@jornada)"

            Dim cmd As New OleDbCommand(sql, conexrem)

            cmd.Parameters.AddWithValue("@codcli", TextBox10.Text)
            cmd.Parameters.AddWithValue("@razonsoc", TextBox11.Text)
            cmd.Parameters.AddWithValue("@cuit", TextBox12.Text)
            cmd.Parameters.AddWithValue("@tipoiva", ComboBox1.Text)
            cmd.Parameters.AddWithValue("@domicilio", TextBox13.Text.ToString)
            cmd.Parameters.AddWithValue("@cuidad", TextBox14.Text.ToString)
            cmd.Parameters.AddWithValue("@provincia", TextBox15.Text.ToString)
            cmd.Parameters.AddWithValue("@tipocomp", "VentCtaCte")
            cmd.Parameters.AddWithValue("@estado", "Emitido")
            Dim datea2 As Date
            datea2 = txtFecha.Text
            cmd.Parameters.AddWithValue("@mes", Format(datea2, "MMMM"))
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

    ''' <summary>
    ''' Pads the grid, fills in the customer as "CONSUMIDOR FINAL" with CUIT "0", and passes the
    ''' total to CajaDiaria as both the amount and the cash paid.
    ''' </summary>
    Private Sub btnVenta_Click(sender As Object, e As EventArgs)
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

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click

        SumarRenglones()

        ' Pads the grid to 50 rows before the customer panel is shown. btnCancelar_Click removes
        ' those rows again.
        GroupBox2.Show()
        TextBox10.Select()

    End Sub


    Private Sub btnBuscaRem_Click(sender As Object, e As EventArgs) Handles btnBuscaRem.Click

        buscaRemito.MdiParent = Principal
        buscaRemito.Show()

    End Sub

    Public Function GuardarVentaDiariaArticulos()

        ' Reads fixed indexes 0 to 49, so SumarRenglones must have run first or rows past the end
        ' throw. Rows whose code is blank or Nothing are skipped, since VB treats Nothing as equal
        ' to "".
        For Fila As Integer = 0 To 49
            If Not DataGridView2.Rows(Fila).Cells(0).Value = "" Then
                conexrem.Open()

                Dim sql As String = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tipocomp,estado,usuario,jornada,codcli) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tipocomp,@estado,@usuario,@jornada,@codcli)"

                Dim cmd As New OleDbCommand(sql, conexrem)

                cmd.Parameters.AddWithValue("@nroletra", txtRemito.Text)
                cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
                cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                cmd.Parameters.AddWithValue("@dolar", 0)
                ' Line number is the 1-based grid position, so a skipped blank row leaves a gap in
                ' the numbering.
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


End Class
