' Records a customer's current-account payment split across six payment-method boxes, keeps a
' running total in lblImporte, and on Aceptar saves, logs and prints it. Every box edit, Enter or
' arrow key runs SumarPagos, so lblImporte always reflects the boxes. btnAceptar_Click calls
' buscaCtaCte.GuardarReciboCtaCte, then GuardarCajaDiariaPagoCtaCte, then prints one page through
' print_ReciboCtaCte, and closes the forms only after that. Both the insert and the printout read
' lblImporte and controls on the buscaCtaCte form, so those forms must stay open until printing
' ends. The insert also reads Clientes.TextBox1 and values held in classVariables.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class CajaDiariaCtaCte
    ''' <summary>
    ''' The single connection used by GuardarCajaDiariaPagoCtaCte, which opens it for each save and
    ''' closes it on both success and failure, so it stays closed between saves.
    ''' </summary>
    Dim conexcaj As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=PASSWORD_PLACEHOLDER")
    ''' <summary>
    ''' Up and Down recompute the total and then move focus. SendKeys "{TAB}" goes to the next
    ''' control and "+{TAB}" (Shift+Tab) to the previous one, so arrows step through the boxes like
    ''' Tab does.
    ''' </summary>
    Private Sub CajaDiariaCtaCte_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Down
                Call SumarPagos()
                e.Handled = True
                SendKeys.Send("{TAB}")
            Case Keys.Up
                Call SumarPagos()
                e.Handled = True
                SendKeys.Send("+{TAB}")

            Case Else

        End Select
    End Sub

    Private Sub CajaDiariaCtaCte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form horizontally over Principal and puts it 150 units from the top.
        ' Example: Principal 1200 wide and this form 400 wide gives x = (1200 - 400) / 2 = 400.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 150)
    End Sub

    ''' <summary>
    ''' The order matters: the receipt is saved first, then the cash row, then the printout. Forms
    ''' close only after all three, because printing still reads buscaCtaCte's controls.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            esperePlis.Show()
            buscaCtaCte.GuardarReciboCtaCte()
            ' An error inside GuardarCajaDiariaPagoCtaCte is shown there and rethrown, so the
            ' receipt is not printed after a failed save.
            GuardarCajaDiariaPagoCtaCte()
            ' Print runs synchronously and raises PrintPage, which draws the receipt, before
            ' Dispose and the Close calls below run.
            Dim cajap As New PrintDocument
            AddHandler cajap.PrintPage, AddressOf print_ReciboCtaCte
            cajap.Print()
            cajap.Dispose()
            ' This form closes first and buscaCtaCte last, after the printed page has already read
            ' its fields.
            Me.Close()
            esperePlis.Close()
            buscaCtaCte.Close()
        Catch ex As Exception
            esperePlis.Close()
            MsgBox("NO SE PUDO GENERAR EL PAGO DE CTA CTE" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Cancel runs VentaDiaria.RestarRenglones before closing and saves nothing.
        VentaDiaria.RestarRenglones()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empty boxes are refilled with "0" before parsing, and setting Text fires that box's
    ''' TextChanged, which calls this method again. TryParse follows the current culture. A box
    ''' holding only a comma counts as 0. Example: 1000 and 250,5 on a comma-decimal system give
    ''' 1250.5, shown as "1.250,50".
    ''' </summary>
    Function SumarPagos()
        If txtContado.Text = "" Then
            txtContado.Text = "0"
            txtContado.SelectAll()
        End If
        If txtTransferencia.Text = "" Then
            txtTransferencia.Text = "0"
            txtTransferencia.SelectAll()
        End If
        If txtDebito.Text = "" Then
            txtDebito.Text = "0"
            txtDebito.SelectAll()
        End If
        If txtCredito.Text = "" Then
            txtCredito.Text = "0"
            txtCredito.SelectAll()
        End If
        If txtCheques.Text = "" Then
            txtCheques.Text = "0"
            txtCheques.SelectAll()
        End If
        If txtOtros.Text = "" Then
            txtOtros.Text = "0"
            txtOtros.SelectAll()
        End If

        ' Text that TryParse rejects, such as "1,2,3", leaves its variable at 0, so that box adds
        ' nothing and no warning is shown.
        Dim Contado As Double
        Dim Transferencia As Double
        Dim Debito As Double
        Dim Credito As Double
        Dim Cheques As Double
        Dim Otros As Double
        Double.TryParse(txtContado.Text, Contado)
        Double.TryParse(txtTransferencia.Text, Transferencia)
        Double.TryParse(txtDebito.Text, Debito)
        Double.TryParse(txtCredito.Text, Credito)
        Double.TryParse(txtCheques.Text, Cheques)
        Double.TryParse(txtOtros.Text, Otros)

        ' The formatted text, e.g. "1.250,50", is what the receipt prints and what is stored as
        ' @total, so the saved total keeps this formatting.
        Me.lblImporte.Text = Format(Contado + Transferencia + Debito + Credito + Cheques + Otros, "#,##0.00")
    End Function
    ''' <summary>
    ''' The Enter and Leave pairs below only mark the focused amount box, dark gray while focused
    ''' and white after leaving.
    ''' </summary>
    Private Sub txtContado_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContado.Enter
        txtContado.BackColor = Color.DarkGray
    End Sub
    Private Sub txtContado_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContado.Leave
        txtContado.BackColor = Color.White
    End Sub
    Private Sub txtTransferencia_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTransferencia.Enter
        txtTransferencia.BackColor = Color.DarkGray
    End Sub
    Private Sub txtTransferencia_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTransferencia.Leave
        txtTransferencia.BackColor = Color.White
    End Sub
    Private Sub txtDebito_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDebito.Enter
        txtDebito.BackColor = Color.DarkGray
    End Sub
    Private Sub txtDebito_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDebito.Leave
        txtDebito.BackColor = Color.White
    End Sub
    Private Sub txtCredito_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCredito.Enter
        txtCredito.BackColor = Color.DarkGray
    End Sub
    Private Sub txtCredito_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCredito.Leave
        txtCredito.BackColor = Color.White
    End Sub
    Private Sub txtCheques_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCheques.Enter
        txtCheques.BackColor = Color.DarkGray
    End Sub
    Private Sub txtCheques_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCheques.Leave
        txtCheques.BackColor = Color.White
    End Sub
    Private Sub txtOtros_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOtros.Enter
        txtOtros.BackColor = Color.DarkGray
    End Sub
    Private Sub txtOtros_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOtros.Leave
        txtOtros.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Enter recomputes the total. The KeyPress handlers let the Enter character through as well.
    ''' </summary>
    Private Sub txtContado_KeyDown(sender As Object, e As KeyEventArgs) Handles txtContado.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SumarPagos()
        End If
    End Sub
    Private Sub txtTransferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTransferencia.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SumarPagos()
        End If
    End Sub
    Private Sub txtDebito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDebito.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SumarPagos()
        End If
    End Sub
    Private Sub txtCredito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCredito.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SumarPagos()
        End If
    End Sub
    Private Sub txtCheques_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCheques.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SumarPagos()
        End If
    End Sub
    Private Sub txtOtros_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOtros.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SumarPagos()
        End If
    End Sub
    ''' <summary>
    ''' Clicking selects the whole text, so typing replaces a value such as the "0" that SumarPagos
    ''' puts back into empty boxes.
    ''' </summary>
    Private Sub txtContado_Click(sender As Object, e As EventArgs) Handles txtContado.Click
        txtContado.SelectAll()
    End Sub
    Private Sub txtTransferencia_Click(sender As Object, e As EventArgs) Handles txtTransferencia.Click
        txtTransferencia.SelectAll()
    End Sub
    Private Sub txtDebito_Click(sender As Object, e As EventArgs) Handles txtDebito.Click
        txtDebito.SelectAll()
    End Sub
    Private Sub txtCredito_Click(sender As Object, e As EventArgs) Handles txtCredito.Click
        txtCredito.SelectAll()
    End Sub
    Private Sub txtCheques_Click(sender As Object, e As EventArgs) Handles txtCheques.Click
        txtCheques.SelectAll()
    End Sub
    Private Sub txtOtros_Click(sender As Object, e As EventArgs) Handles txtOtros.Click
        txtOtros.SelectAll()
    End Sub
    ''' <summary>
    ''' Each edit recomputes the total at once, so lblImporte is current whenever Aceptar reads it,
    ''' even if no Enter or arrow was pressed.
    ''' </summary>
    Private Sub txtContado_TextChanged(sender As Object, e As EventArgs) Handles txtContado.TextChanged
        SumarPagos()

        If txtContado.Text <> String.Empty Then
            Dim Numero As Decimal
            Decimal.TryParse(txtContado.Text, Numero)

        End If

    End Sub
    Private Sub txtTransferencia_TextChanged(sender As Object, e As EventArgs) Handles txtTransferencia.TextChanged

        SumarPagos()

        If txtTransferencia.Text <> String.Empty Then
            Dim Numero As Decimal
            Decimal.TryParse(txtTransferencia.Text, Numero)

        End If


    End Sub
    Private Sub txtDebito_TextChanged(sender As Object, e As EventArgs) Handles txtDebito.TextChanged


        SumarPagos()

        If txtDebito.Text <> String.Empty Then
            Dim Numero As Decimal
            Decimal.TryParse(txtDebito.Text, Numero)

        End If

    End Sub
    Private Sub txtCredito_TextChanged(sender As Object, e As EventArgs) Handles txtCredito.TextChanged


        SumarPagos()

        If txtCredito.Text <> String.Empty Then
            Dim Numero As Decimal
            Decimal.TryParse(txtCredito.Text, Numero)

        End If

    End Sub
    Private Sub txtCheques_TextChanged(sender As Object, e As EventArgs) Handles txtCheques.TextChanged

        SumarPagos()

        If txtCheques.Text <> String.Empty Then
            Dim Numero As Decimal
            Decimal.TryParse(txtCheques.Text, Numero)

        End If

    End Sub
    Private Sub txtOtros_TextChanged(sender As Object, e As EventArgs) Handles txtOtros.TextChanged


        SumarPagos()

        If txtOtros.Text <> String.Empty Then
            Dim Numero As Decimal
            Decimal.TryParse(txtOtros.Text, Numero)

        End If

    End Sub

    ''' <summary>
    ''' Opens ChequesEntrada as an MDI child of Principal and passes it the client name shown on
    ''' this form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ChequesEntrada.lblDescripcion.Text = lblNombre.Text
        ChequesEntrada.MdiParent = Principal
        ChequesEntrada.Show()
    End Sub

    ''' <summary>
    ''' Draws the receipt top-down on a single page. It reads buscaCtaCte.txtRemito, txtFecha and
    ''' txtNombreCliente plus lblImporte, so it must run while those forms are open. Coordinates are
    ''' in the printer Graphics' default hundredths of an inch.
    ''' </summary>
    Function print_ReciboCtaCte(sender As Object, e As PrintPageEventArgs)
        Try
            Dim printFont As System.Drawing.Font = New System.Drawing.Font("Consolas", 8)
            Dim printFont2 As System.Drawing.Font = New System.Drawing.Font("Consolas", 8, System.Drawing.FontStyle.Bold)
            Dim printFont3 As System.Drawing.Font = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold)
            Dim printFont4 As System.Drawing.Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
            Dim printFont5 As System.Drawing.Font = New System.Drawing.Font("Arial", 48, System.Drawing.FontStyle.Italic)

            ' top is the running vertical position. Each line adds a fixed step: 15 after small
            ' lines and 20 or 30 after rules and titles. Example: the first rule is drawn at 0,
            ' the title at 20 and the next line at 50.
            Dim top As Integer = 0

            ''datos negocio
            e.Graphics.DrawString("_____________________________________", printFont3, System.Drawing.Brushes.Black, 0, top)
            top = top + 20
            e.Graphics.DrawString("COMERCIO EJEMPLO", printFont4, System.Drawing.Brushes.Black, 70, top)
            top = top + 30
            e.Graphics.DrawString("TITULAR EJEMPLO", printFont, System.Drawing.Brushes.Black, 10, top)
            top = top + 15
            e.Graphics.DrawString("CUIT: 20000000000", printFont, System.Drawing.Brushes.Black, 10, top)

            top = top + 15
            e.Graphics.DrawString("CALLE EJEMPLO 123", printFont, System.Drawing.Brushes.Black, 10, top)
            top = top + 15
            e.Graphics.DrawString("LOCALIDAD EJEMPLO - PROVINCIA", printFont, System.Drawing.Brushes.Black, 10, top)
            top = top + 15
            e.Graphics.DrawString("Inicio de Actividades 25/03/13", printFont, System.Drawing.Brushes.Black, 10, top)
            top = top + 15
            e.Graphics.DrawString("IVA RESPONSABLE INSCRIPTO", printFont, System.Drawing.Brushes.Black, 10, top)

            ''datos cabecera
            top = top + 15
            e.Graphics.DrawString("_____________________________________", printFont3, System.Drawing.Brushes.Black, 0, top)
            top = top + 20
            e.Graphics.DrawString("Recibo Cta Cte", printFont4, System.Drawing.Brushes.Black, 10, top)
            top = top + 20
            e.Graphics.DrawString("(no valido como factura)", printFont, System.Drawing.Brushes.Black, 10, top)
            top = top + 20
            ' The number is a fixed "0006" prefix joined to the remito text. Example: remito 123
            ' prints "Numero: 0006 - 123".
            e.Graphics.DrawString("Numero: 0006" + " - " + buscaCtaCte.txtRemito.Text, printFont, System.Drawing.Brushes.Black, 10, top)
            top = top + 15
            e.Graphics.DrawString("Fecha: " & buscaCtaCte.txtFecha.Text, printFont, System.Drawing.Brushes.Black, 10, top)
            top = top + 15
            ' The time is taken at printing, so it can differ slightly from the hora stored by
            ' GuardarCajaDiariaPagoCtaCte.
            e.Graphics.DrawString("Hora: " & DateTime.Now.ToShortTimeString, printFont, System.Drawing.Brushes.Black, 10, top)
            top = top + 15
            e.Graphics.DrawString("_____________________________________", printFont3, System.Drawing.Brushes.Black, 0, top)
            top = top + 30
            e.Graphics.DrawString("RECIBIMOS DE: " + buscaCtaCte.txtNombreCliente.Text, printFont2, System.Drawing.Brushes.Black, 10, top)
            top = top + 20
            ' Prints the already formatted total text, so the amount matches what was stored in
            ' @total.
            e.Graphics.DrawString("LA SUMA DE $ " + lblImporte.Text, printFont2, System.Drawing.Brushes.Black, 10, top)
            top = top + 20
            e.Graphics.DrawString("EN CONCEPTO DE PAGO CUENTA CORRIENTE", printFont2, System.Drawing.Brushes.Black, 10, top)
            top = top + 20
            e.Graphics.DrawString("_____________________________________", printFont3, System.Drawing.Brushes.Black, 0, top)

            ' A single page is printed. Nothing is paginated, however long the content.
            e.HasMorePages = False
            printFont.Dispose()
            printFont2.Dispose()
            printFont3.Dispose()
            printFont4.Dispose()
            printFont5.Dispose()
        Catch ex As Exception
            ' The error is shown but not rethrown, so btnAceptar_Click goes on to close the forms
            ' even when drawing failed.
            MessageBox.Show("ERROR: " & ex.Message, "Administrador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Filters keys for the amount boxes. '.' becomes ',' so the keypad period yields the comma
    ''' used as decimal separator. Digits, control keys such as Backspace, and commas pass, and
    ''' everything else is dropped. Several commas can still be typed, and SumarPagos then counts
    ''' that box as 0.
    ''' </summary>
    Private Sub txtContado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtContado.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        ' Example: 'a' is neither numeric nor a control character, so Handled is True and the
        ' character is discarded. '5' passes with Handled False.
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        ' Enter is let through as well.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same filtering as txtContado_KeyPress, applied to the transfer box.
    ''' </summary>
    Private Sub txtTransferencia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTransferencia.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same filtering as txtContado_KeyPress, applied to the debit box.
    ''' </summary>
    Private Sub txtDebito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDebito.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same filtering as txtContado_KeyPress, applied to the credit box.
    ''' </summary>
    Private Sub txtCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCredito.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same filtering as txtContado_KeyPress, applied to the cheques box.
    ''' </summary>
    Private Sub txtCheques_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCheques.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same filtering as txtContado_KeyPress, applied to the others box.
    ''' </summary>
    Private Sub txtOtros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOtros.KeyPress
        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Inserts one row into varios describing this payment, with one column per payment method. On
    ''' failure it closes the connection, shows a message and rethrows, so btnAceptar_Click stops
    ''' before printing.
    ''' </summary>
    Function GuardarCajaDiariaPagoCtaCte()
        Try
            conexcaj.Open()
            Dim sqlI As String
            sqlI = "INSERT INTO varios (fecha,hora,codcli,descli,total,nrocomp,tipocomp,estado,contado,transferencia,debito,credito,cheque,otros,usuario,jornada) VALUES (@fecha,@hora,@codcli,@descli,@total,@nrocomp,@tipocomp,@estado,@contado,@transferencia,@debito,@credito,@cheque,@otros,@usuario,@jornada)"

            Dim cmdI As OleDbCommand

            ' OleDb parameters bind by position, not by name, so the AddWithValue calls below must
            ' stay in the same order as the VALUES list. Inserting or reordering one shifts every
            ' later value into the wrong column.
            cmdI = New OleDbCommand(sqlI, conexcaj)
            ' Date and time are stored as text from the PC clock, e.g. "05/03/2024" and
            ' "14:07:09", not as Date values.
            cmdI.Parameters.AddWithValue("@fecha", DateTime.Now.ToString("dd/MM/yyyy")) 'guarda con fecha y hora de la pc
            cmdI.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
            ' The client code comes from the Clientes form's TextBox1, so that form's current
            ' contents decide which client the row belongs to.
            cmdI.Parameters.AddWithValue("@codcli", Clientes.TextBox1.Text)
            cmdI.Parameters.AddWithValue("@descli", buscaCtaCte.txtNombreCliente.Text)
            cmdI.Parameters.AddWithValue("@total", lblImporte.Text)
            cmdI.Parameters.AddWithValue("@nrocomp", buscaCtaCte.txtRemito.Text)
            cmdI.Parameters.AddWithValue("@tipocomp", "PagoCtaCte")
            cmdI.Parameters.AddWithValue("@estado", "Emitido")
            ' Amounts are passed as the raw box text, e.g. "250,5". Any conversion to the column
            ' types is left to the database.
            cmdI.Parameters.AddWithValue("@contado", txtContado.Text)
            cmdI.Parameters.AddWithValue("@transferencia", txtTransferencia.Text)
            cmdI.Parameters.AddWithValue("@debito", txtDebito.Text)
            cmdI.Parameters.AddWithValue("@credito", txtCredito.Text)
            cmdI.Parameters.AddWithValue("@cheque", txtCheques.Text)
            cmdI.Parameters.AddWithValue("@otros", txtOtros.Text)
            cmdI.Parameters.AddWithValue("@usuario", classVariables.Usuario)
            cmdI.Parameters.AddWithValue("@jornada", classVariables.Jornada)

            Dim IdNuevo = CInt(cmdI.ExecuteScalar)
            conexcaj.Close()

        Catch ex As Exception
            ' Closing here keeps the shared connection from staying open for the next attempt. If
            ' Open itself failed, Close on a closed connection does nothing.
            conexcaj.Close()
            MsgBox("NO SE PUDO GUARDAR LA CAJA DIARIA PAGO CTA CTE")
            ' A bare Throw rethrows the same exception with its stack, which btnAceptar_Click
            ' reports in its own message.
            Throw
        End Try

    End Function

End Class
