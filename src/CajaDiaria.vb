' Collects how a daily sale is paid across six amount fields, keeps their running sum in
' lblImporte, and on accept has the VentaDiaria form save the sale before both forms close. All
' six fields share the same handler set. KeyPress limits input to digits, comma and control keys.
' TextChanged, Enter and the form's arrow keys recompute the total through SumarPagos. Cancel
' calls VentaDiaria.RestarRenglones instead of saving, and print_Presupuesto, written as a
' PrintPage handler, draws a one-page quote from VentaDiaria's fields and the first ten rows of
' its grid.
Imports System.Drawing.Printing

Public Class CajaDiaria

    ''' <summary>
    ''' Up and Down refresh the total before moving focus, so lblImporte already includes the field
    ''' being left. The form sees these keys while a textbox has focus only if its KeyPreview is on.
    ''' </summary>
    Private Sub CajaDiaria_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Down
                SumarPagos()
                ' Arrow down acts as Tab
                e.Handled = True
                System.Windows.Forms.SendKeys.Send("{TAB}")
            Case Keys.Up
                SumarPagos()
                e.Handled = True
                ' "+{TAB}" is Shift+Tab, which moves focus to the previous control in tab order.
                System.Windows.Forms.SendKeys.Send("+{TAB}")

        End Select
    End Sub

    Private Sub CajaDiaria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The form sits a fixed 150 pixels from the top and is centred horizontally inside
        ' Principal.
        Dim arriba As Integer = 150
        ' "/" yields a Double that is rounded to Integer on assignment. For example, a Principal
        ' width of 1201 and a form width of 600 give 300.5, which rounds to even as 300.
        Dim izquierda As Integer = (Principal.Width - Me.Width) / 2
        Me.Location = New System.Drawing.Point(izquierda, arriba)
    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        Try

            ' The wait window opens before any save and is closed on both the success path and the
            ' failure path.
            esperePlis.Show()

            ' These five saves run in this order. If one throws, the later ones and the closing
            ' steps are skipped, the wait window is closed and the message box shows the cause.
            ' Nothing done by the earlier saves is undone here.
            VentaDiaria.GuardarVentaDiaria()

            VentaDiaria.GuardarVentaDiariaArticulos()

            VentaDiaria.GuardarCajaDiaria()

            VentaDiaria.GuardarStockArticuloResta()

            VentaDiaria.GuardarHistorial()

            ' On success, this form closes first, then VentaDiaria, then the wait window.
            ' Principal's ToolStripButton10 is then clicked in code, so its handler runs after
            ' both forms are gone.
            Me.Close()
            VentaDiaria.Close()
            esperePlis.Close()
            Principal.ToolStripButton10.PerformClick()
        Catch ex As Exception
            esperePlis.Close()
            MsgBox("NO SE PUDO GENERAR LA VENTA DIARIA" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        ' Nothing is saved on cancel. VentaDiaria.RestarRenglones runs before this form closes.
        VentaDiaria.RestarRenglones()
        Me.Close()
    End Sub

    ''' <summary>
    ''' No return value is assigned, so callers rely only on the text it writes into lblImporte. It
    ''' is safe to call repeatedly, because it only reads the six fields and rewrites the label.
    ''' </summary>
    Public Function SumarPagos()
        Dim sumaPagos As Double
        ' Each empty field is reset to "0" before conversion, and the "0" is selected so the next
        ' digit typed replaces it. Writing the text fires that field's TextChanged, which calls
        ' this method again. The nested call only finds the fields that are still empty, so the
        ' recursion ends after at most six levels.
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
        ' The conversion uses the current culture. The KeyPress handlers turn "." into ",", so the
        ' comma is the decimal separator here; text that is no number, such as a lone comma, counts
        ' as 0.
        Dim Contado As Double : Double.TryParse(Me.txtContado.Text, Contado)
        Dim Transferencia As Double : Double.TryParse(Me.txtTransferencia.Text, Transferencia)
        Dim Debito As Double : Double.TryParse(Me.txtDebito.Text, Debito)
        Dim Credito As Double : Double.TryParse(Me.txtCredito.Text, Credito)
        Dim Cheques As Double : Double.TryParse(Me.txtCheques.Text, Cheques)
        Dim Otros As Double : Double.TryParse(Me.txtOtros.Text, Otros)
        ' Example: Contado "1500,5", Debito "200" and the other four at "0" give 1700.5.
        sumaPagos = Contado + Transferencia + Debito + Credito + Cheques + Otros
        ' "#,##0.00" uses the current culture's separators, so 1700.5 appears as "1.700,50" under
        ' a comma-decimal culture.
        lblImporte.Text = Format(sumaPagos, "#,##0.00")
    End Function

    ''' <summary>
    ''' Each field turns dark gray while it has focus and white again on Leave. This pattern is
    ''' repeated for all six fields.
    ''' </summary>
    Private Sub txtContado_Enter(sender As Object, e As EventArgs) Handles txtContado.Enter
        txtContado.BackColor = Color.DarkGray
    End Sub
    Private Sub txtContado_Leave(sender As Object, e As EventArgs) Handles txtContado.Leave
        txtContado.BackColor = Color.White
    End Sub
    Private Sub txtTransferencia_Enter(sender As Object, e As EventArgs) Handles txtTransferencia.Enter
        txtTransferencia.BackColor = Color.DarkGray
    End Sub
    Private Sub txtTransferencia_Leave(sender As Object, e As EventArgs) Handles txtTransferencia.Leave
        txtTransferencia.BackColor = Color.White
    End Sub
    Private Sub txtDebito_Enter(sender As Object, e As EventArgs) Handles txtDebito.Enter
        txtDebito.BackColor = Color.DarkGray
    End Sub
    Private Sub txtDebito_Leave(sender As Object, e As EventArgs) Handles txtDebito.Leave
        txtDebito.BackColor = Color.White
    End Sub
    Private Sub txtCredito_Enter(sender As Object, e As EventArgs) Handles txtCredito.Enter
        txtCredito.BackColor = Color.DarkGray
    End Sub
    Private Sub txtCredito_Leave(sender As Object, e As EventArgs) Handles txtCredito.Leave
        txtCredito.BackColor = Color.White
    End Sub
    Private Sub txtCheques_Enter(sender As Object, e As EventArgs) Handles txtCheques.Enter
        txtCheques.BackColor = Color.DarkGray
    End Sub
    Private Sub txtCheques_Leave(sender As Object, e As EventArgs) Handles txtCheques.Leave
        txtCheques.BackColor = Color.White
    End Sub
    Private Sub txtOtros_Enter(sender As Object, e As EventArgs) Handles txtOtros.Enter
        txtOtros.BackColor = Color.DarkGray
    End Sub
    Private Sub txtOtros_Leave(sender As Object, e As EventArgs) Handles txtOtros.Leave
        txtOtros.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Enter recalculates the total. The KeyPress handler keeps Enter from being filtered out, so
    ''' this still fires. The other five KeyDown handlers do the same.
    ''' </summary>
    Private Sub txtContado_KeyDown(sender As Object, e As KeyEventArgs) Handles txtContado.KeyDown
        If e.KeyCode = Keys.Enter Then
            SumarPagos()
        End If
    End Sub
    Private Sub txtTransferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTransferencia.KeyDown
        If e.KeyCode = Keys.Enter Then
            SumarPagos()
        End If
    End Sub
    Private Sub txtDebito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDebito.KeyDown
        If e.KeyCode = Keys.Enter Then
            SumarPagos()
        End If
    End Sub
    Private Sub txtCredito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCredito.KeyDown
        If e.KeyCode = Keys.Enter Then
            SumarPagos()
        End If
    End Sub
    Private Sub txtCheques_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCheques.KeyDown
        If e.KeyCode = Keys.Enter Then
            SumarPagos()
        End If
    End Sub
    Private Sub txtOtros_KeyDown(sender As Object, e As KeyEventArgs) Handles txtOtros.KeyDown
        If e.KeyCode = Keys.Enter Then
            SumarPagos()
        End If
    End Sub

    ''' <summary>
    ''' Clicking selects the whole contents, so the next digit typed replaces the amount instead of
    ''' being appended to it. This is repeated for each field.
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
    ''' Every edit recomputes the total, so lblImporte follows each keystroke. When SumarPagos
    ''' itself writes "0" into an empty field, this handler runs again, which is the recursion
    ''' described there.
    ''' </summary>
    Private Sub txtContado_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtContado.TextChanged
        SumarPagos()
        If Not txtContado.Text = String.Empty Then
            Dim Numero As Decimal : Decimal.TryParse(txtContado.Text, Numero)
        End If
    End Sub
    Private Sub txtTransferencia_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTransferencia.TextChanged
        SumarPagos()
        If Not txtTransferencia.Text = String.Empty Then
            Dim Numero As Decimal : Decimal.TryParse(txtTransferencia.Text, Numero)
        End If
    End Sub
    Private Sub txtDebito_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDebito.TextChanged
        SumarPagos()
        If Not txtDebito.Text = String.Empty Then
            Dim Numero As Decimal : Decimal.TryParse(txtDebito.Text, Numero)
        End If
    End Sub
    Private Sub txtCredito_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCredito.TextChanged
        SumarPagos()
        If Not txtCredito.Text = String.Empty Then
            Dim Numero As Decimal : Decimal.TryParse(txtCredito.Text, Numero)
        End If
    End Sub
    Private Sub txtCheques_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCheques.TextChanged
        SumarPagos()
        If Not txtCheques.Text = String.Empty Then
            Dim Numero As Decimal : Decimal.TryParse(txtCheques.Text, Numero)
        End If
    End Sub
    Private Sub txtOtros_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtOtros.TextChanged
        SumarPagos()
        If Not txtOtros.Text = String.Empty Then
            Dim Numero As Decimal : Decimal.TryParse(txtOtros.Text, Numero)
        End If
    End Sub

    ''' <summary>
    ''' Opens ChequesEntrada as an MDI child of Principal and copies lblNombre's text into its
    ''' lblDescripcion first, so the label is set before the form shows.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ChequesEntrada.lblDescripcion.Text = lblNombre.Text
        ChequesEntrada.MdiParent = Principal
        ChequesEntrada.Show()
    End Sub

    ''' <summary>
    ''' Draws the whole quote on a single page. Every value comes from VentaDiaria's controls at the
    ''' moment of printing, so it must run while that form is still open. Any exception is caught
    ''' and reported in a message box instead of stopping the print job.
    ''' </summary>
    Public Function print_Presupuesto(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            ' Create font for print job.
            Dim printFont As New Font("Consolas", 8)
            Dim printNombre As New Font("Arial", 10, FontStyle.Bold)
            Dim printNombre2 As New Font("Arial", 12, FontStyle.Bold)
            Dim printNombre3 As New Font("Arial", 48, FontStyle.Italic)
            ' x is the running vertical position, despite its name. Horizontal positions are
            ' passed as literals in each call.
            Dim x As Integer = 0
            e.Graphics.DrawString("MERCADO MODELO", printNombre2, Brushes.Black, 20, 0)
            ' After the top header, the layout advances 50. Small-font lines advance 15, and
            ' headings and separator lines advance 20.
            x += 50
            e.Graphics.DrawString("SUPERMERCADO", printNombre2, Brushes.Black, 60, x)
            x += 10
            e.Graphics.DrawString("_____________________________________", printNombre, Brushes.Black, 0, x)
            x += 20
            e.Graphics.DrawString("JUAN PEREZ", printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString("CUIT: 20000000001", printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString("CALLE EJEMPLO 123", printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString("CIUDAD EJEMPLO - PROVINCIA", printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString("Inicio de Actividades 25/03/13", printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString("IVA RESPONSABLE INSCRIPTO", printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString("_____________________________________", printNombre, Brushes.Black, 0, x)
            x += 20
            e.Graphics.DrawString("Presupuesto X", printNombre2, Brushes.Black, 10, x)
            x += 20
            e.Graphics.DrawString("(no valido como factura)", printFont, Brushes.Black, 10, x)
            x += 20
            ' The document number is a fixed prefix joined to whatever VentaDiaria.txtRemito
            ' holds.
            e.Graphics.DrawString("Numero: 0006 - " + VentaDiaria.txtRemito.Text, printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString("Fecha: " + VentaDiaria.txtFecha.Text, printFont, Brushes.Black, 10, x)
            x += 15
            ' The date is taken from VentaDiaria.txtFecha, but the time is the clock at print time
            ' rather than a stored sale time.
            e.Graphics.DrawString("Hora: " + Date.Now.ToShortTimeString(), printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString("_____________________________________", printNombre, Brushes.Black, 0, x)
            x += 20
            ' These five lines are copied verbatim from VentaDiaria's TextBox11 to TextBox15 and
            ' ComboBox1. TextBox14 and TextBox15 share one line, joined by " - ".
            e.Graphics.DrawString(VentaDiaria.TextBox11.Text, printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString(VentaDiaria.TextBox12.Text, printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString(VentaDiaria.ComboBox1.Text, printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString(VentaDiaria.TextBox13.Text, printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString(VentaDiaria.TextBox14.Text + " - " + VentaDiaria.TextBox15.Text, printFont, Brushes.Black, 10, x)
            x += 15
            e.Graphics.DrawString("_____________________________________", printNombre, Brushes.Black, 0, x)
            x += 5
            Dim y As Integer = 0
            ' Scans exactly grid rows 0 to 9 and skips any row whose first cell is empty. Each
            ' printed row takes two lines and advances x by 30. For example, three filled rows
            ' move the total block 90 units further down.
            Do While y < 10
                If VentaDiaria.DataGridView2.Rows(y).Cells(0).Value <> "" Then
                    x += 15
                    ' The first line shows cell 2, " x ", cell 3 and " = ". Cell 4 is printed at
                    ' horizontal offset 220 on the same line, and cell 1 goes on the line below.
                    e.Graphics.DrawString(VentaDiaria.DataGridView2.Rows(y).Cells(2).Value & " x " & VentaDiaria.DataGridView2.Rows(y).Cells(3).Value & " = ", printFont, Brushes.Black, 0, x)
                    e.Graphics.DrawString(VentaDiaria.DataGridView2.Rows(y).Cells(4).Value, printFont, Brushes.Black, 220, x)
                    x += 15
                    e.Graphics.DrawString(VentaDiaria.DataGridView2.Rows(y).Cells(1).Value, printFont, Brushes.Black, 0, x)
                End If
                y += 1
            Loop
            x += 20
            e.Graphics.DrawString("_____________________________________", printNombre, Brushes.Black, 0, x)
            x += 30
            ' The total is printed from VentaDiaria.lblTotal, not from this form's lblImporte, so
            ' the two can differ if the entered payments don't match the sale.
            e.Graphics.DrawString("TOTAL $ " + VentaDiaria.lblTotal.Text, printNombre2, Brushes.Black, 60, x)
            x += 20
            e.Graphics.DrawString("_____________________________________", printNombre, Brushes.Black, 0, x)
            ' Only one page is ever produced. Content that runs past the bottom of the page is not
            ' carried over.
            e.HasMorePages = False
            ' The fonts are disposed only on the success path.
            printFont.Dispose()
            printNombre.Dispose()
            printNombre2.Dispose()
            printNombre3.Dispose()

        Catch ex As Exception
            MessageBox.Show("ERROR: " + ex.Message, "Administrador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Typing "." inserts "," so the decimal mark matches the comma-decimal parsing in SumarPagos.
    ''' Other characters are dropped unless they are digits, commas or control keys such as
    ''' Backspace. For example, "a" gets Handled = True and is discarded, while "7" passes.
    ''' </summary>
    Private Sub txtContado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtContado.KeyPress
        If e.KeyChar.ToString = "." Then e.KeyChar = ","
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        ' añade la opcion de salto con enter sobre el txt
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = False
    End Sub

    ''' <summary>
    ''' Same filter as txtContado_KeyPress: "." becomes ",", and only digits, comma and control keys
    ''' get through.
    ''' </summary>
    Private Sub txtTransferencia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTransferencia.KeyPress
        If e.KeyChar.ToString = "." Then e.KeyChar = ","
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        ' añade la opcion de salto con enter sobre el txt
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = False
    End Sub

    ''' <summary>
    ''' Same filter as txtContado_KeyPress, applied to the debit field.
    ''' </summary>
    Private Sub txtDebito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDebito.KeyPress
        If e.KeyChar.ToString = "." Then e.KeyChar = ","
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        ' añade la opcion de salto con enter sobre el txt
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = False
    End Sub

    ''' <summary>
    ''' Same filter as txtContado_KeyPress, applied to the credit field.
    ''' </summary>
    Private Sub txtCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCredito.KeyPress
        If e.KeyChar.ToString = "." Then e.KeyChar = ","
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        ' añade la opcion de salto con enter sobre el txt
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = False
    End Sub

    ''' <summary>
    ''' Same filter as txtContado_KeyPress, applied to the cheques field.
    ''' </summary>
    Private Sub txtCheques_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCheques.KeyPress
        If e.KeyChar.ToString = "." Then e.KeyChar = ","
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        ' añade la opcion de salto con enter sobre el txt
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = False
    End Sub

    ''' <summary>
    ''' Same filter as txtContado_KeyPress, applied to the last of the six amount fields.
    ''' </summary>
    Private Sub txtOtros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOtros.KeyPress
        If e.KeyChar.ToString = "." Then e.KeyChar = ","
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ","c Then
            e.Handled = False
        End If
        ' añade la opcion de salto con enter sobre el txt
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = False
    End Sub

End Class
