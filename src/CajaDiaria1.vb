' Collects how one daily sale is paid across six amount boxes, keeps their running sum in
' lblImporte, and on Accept saves and prints the sale. Every box works the same way: its KeyPress
' handler keeps only digits, the comma and control keys, and its TextChanged handler calls
' SumarPagos, which refills empty boxes with "0" and totals them. Accept calls VentaDiaria's
' Guardar methods in a fixed order, then prints a one-page receipt that print_RemitoC draws from
' VentaDiaria's controls and grid. Only after that does it close both forms. The form reads and
' closes VentaDiaria, so that form must stay open until printing ends.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Public Class CajaDiaria1

    ''' <summary>
    ''' Down and Up first recompute the total, then move focus through SendKeys: "{TAB}" goes to the
    ''' next control and "+{TAB}" (Shift+Tab) to the previous one, so the arrows step through the
    ''' boxes in tab order.
    ''' </summary>
    Private Sub CajaDiaria1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode

            Case Keys.Down
                Call SumarPagos()
                e.Handled = True
                SendKeys.Send("{TAB}")
            Case Keys.Up
                Call SumarPagos()
                e.Handled = True
                SendKeys.Send("+{TAB}")
        End Select
    End Sub

    Private Sub CajaDiaria1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Posicionar en el Centro
        Dim x = CInt((Principal.Width - Me.Width) / 2)
        Dim y = 150
        Me.Location = New Point(x, y)
    End Sub

    ''' <summary>
    ''' The five Guardar calls run in this order before anything is printed. If one throws, the
    ''' Catch skips the rest, including printing and closing, and nothing here reverses the calls
    ''' that already finished.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            VentaDiaria.GuardarVentaDiaria()
            VentaDiaria.GuardarVentaDiariaArticulos()
            VentaDiaria.GuardarCajaDiaria1()
            VentaDiaria.GuardarStockArticuloResta()
            VentaDiaria.GuardarHistorialImpre()
            ' The wait form is shown only after all saves succeed, so an exception during the
            ' saves reaches the Catch while esperePlis is not yet open.
            esperePlis.Show()

            ' Print raises PrintPage once per page, and print_RemitoC draws the receipt. It must
            ' run before the Close calls below, because print_RemitoC reads VentaDiaria's text
            ' boxes, grid and total.
            Dim print As New PrintDocument()
            AddHandler print.PrintPage, AddressOf print_RemitoC
            print.Print()

            Me.Close()
            VentaDiaria.Close()
            esperePlis.Close()

            ' PerformClick raises the Click event of Principal's toolbar button as if the user had
            ' pressed it, once this form and VentaDiaria are closed.
            Principal.ToolStripButton10.PerformClick()

        Catch ex As Exception
            ' Closing esperePlis here covers a failure during printing, after the wait form was
            ' already shown.
            esperePlis.Close()
            MsgBox("NO SE PUDO GENERAR LA VENTA DIARIA" & vbCrLf & ex.Message)
        End Try

    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Cancel calls VentaDiaria.RestarRenglones and closes without running any of the Guardar
        ' calls.
        VentaDiaria.RestarRenglones()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object and gives back Nothing. Every caller
    ''' uses it only for its side effect on the boxes and lblImporte.
    ''' </summary>
    Public Function SumarPagos()
        ' Writing "0" into an empty box raises that box's TextChanged, which calls SumarPagos
        ' again; the nested call only fills the boxes still empty, so the recursion ends after at
        ' most six levels.
        If txtContado.Text = "" Then txtContado.Text = "0" : txtContado.SelectAll()
        If txtTransferencia.Text = "" Then txtTransferencia.Text = "0" : txtTransferencia.SelectAll()
        If txtDebito.Text = "" Then txtDebito.Text = "0" : txtDebito.SelectAll()
        If txtCredito.Text = "" Then txtCredito.Text = "0" : txtCredito.SelectAll()
        If txtCheques.Text = "" Then txtCheques.Text = "0" : txtCheques.SelectAll()
        If txtOtros.Text = "" Then txtOtros.Text = "0" : txtOtros.SelectAll()

        Dim Contado As Double
        Dim Transferencia As Double
        Dim Debito As Double
        Dim Credito As Double
        Dim Cheques As Double
        Dim Otros As Double
        ' TryParse follows the current culture; a box that holds no number in that culture's
        ' format, such as a lone "," or two commas, counts as 0.
        Double.TryParse(txtContado.Text, Contado)
        Double.TryParse(txtTransferencia.Text, Transferencia)
        Double.TryParse(txtDebito.Text, Debito)
        Double.TryParse(txtCredito.Text, Credito)
        Double.TryParse(txtCheques.Text, Cheques)
        Double.TryParse(txtOtros.Text, Otros)

        ' Sums the six parsed values and formats them with two decimals and a group separator,
        ' both taken from the current culture. For example, 1000 cash plus 250,5 debit gives
        ' 1250.5, shown as "1.250,50" where the comma is the decimal separator.
        lblImporte.Text = Format(Contado + Transferencia + Debito + Credito + Cheques + Otros, "#,##0.00")
    End Function

    ''' <summary>
    ''' Each box turns dark gray while it has focus and white when it loses focus, which marks the
    ''' box being typed in.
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
    ''' Enter recomputes the total on demand. The KeyPress filter lets the carriage return through,
    ''' and it adds no character because the boxes do not accept Enter as text.
    ''' </summary>
    Private Sub txtContado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContado.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SumarPagos()
        End Select
    End Sub
    Private Sub txtTransferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransferencia.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SumarPagos()
        End Select
    End Sub
    Private Sub txtDebito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDebito.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SumarPagos()
        End Select
    End Sub
    Private Sub txtCredito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCredito.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SumarPagos()
        End Select
    End Sub
    Private Sub txtCheques_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCheques.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SumarPagos()
        End Select
    End Sub
    Private Sub txtOtros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOtros.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call SumarPagos()
        End Select
    End Sub

    ''' <summary>
    ''' Clicking selects the whole content, so the next digit replaces the value (often the "0"
    ''' written by SumarPagos) instead of being appended to it.
    ''' </summary>
    Private Sub txtContado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContado.Click
        txtContado.SelectAll()
    End Sub
    Private Sub txtTransferencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTransferencia.Click
        txtTransferencia.SelectAll()
    End Sub
    Private Sub txtDebito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDebito.Click
        txtDebito.SelectAll()
    End Sub
    Private Sub txtCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCredito.Click
        txtCredito.SelectAll()
    End Sub
    Private Sub txtCheques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCheques.Click
        txtCheques.SelectAll()
    End Sub
    Private Sub txtOtros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOtros.Click
        txtOtros.SelectAll()
    End Sub

    ''' <summary>
    ''' Each keystroke recomputes the total. When the user deletes everything, SumarPagos writes "0"
    ''' back and selects it right away, so the box is never left empty.
    ''' </summary>
    Private Sub txtContado_TextChanged(sender As Object, e As EventArgs) Handles txtContado.TextChanged
        SumarPagos()
        If txtContado.Text <> String.Empty Then
            Dim total As Decimal : Decimal.TryParse(txtContado.Text, total)
        End If
    End Sub

    Private Sub txtTransferencia_TextChanged(sender As Object, e As EventArgs) Handles txtTransferencia.TextChanged
        SumarPagos()
        If txtTransferencia.Text <> String.Empty Then
            Dim total As Decimal : Decimal.TryParse(txtTransferencia.Text, total)
        End If
    End Sub

    Private Sub txtDebito_TextChanged(sender As Object, e As EventArgs) Handles txtDebito.TextChanged
        SumarPagos()
        If txtDebito.Text <> String.Empty Then
            Dim total As Decimal : Decimal.TryParse(txtDebito.Text, total)
        End If
    End Sub

    Private Sub txtCredito_TextChanged(sender As Object, e As EventArgs) Handles txtCredito.TextChanged
        SumarPagos()
        If txtCredito.Text <> String.Empty Then
            Dim total As Decimal : Decimal.TryParse(txtCredito.Text, total)
        End If
    End Sub

    Private Sub txtCheques_TextChanged(sender As Object, e As EventArgs) Handles txtCheques.TextChanged
        SumarPagos()
        If txtCheques.Text <> String.Empty Then
            Dim total As Decimal : Decimal.TryParse(txtCheques.Text, total)
        End If
    End Sub

    Private Sub txtOtros_TextChanged(sender As Object, e As EventArgs) Handles txtOtros.TextChanged
        SumarPagos()
        If txtOtros.Text <> String.Empty Then
            Dim total As Decimal : Decimal.TryParse(txtOtros.Text, total)
        End If
    End Sub

    ''' <summary>
    ''' Copies this form's name label into ChequesEntrada and opens that form as an MDI child of
    ''' Principal. The default instance of ChequesEntrada is used, so a second click shows the same
    ''' form again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ChequesEntrada.lblDescripcion.Text = lblNombre.Text
        ChequesEntrada.MdiParent = Principal
        ChequesEntrada.Show()

    End Sub

    ''' <summary>
    ''' PrintPage handler that draws the whole receipt top to bottom with a running y offset. Each
    ''' line advances y by a fixed step: 15 for small text, 20 for rules and headings, 50 after the
    ''' large shop name. All the data comes from VentaDiaria's controls, not from this form's
    ''' payment boxes.
    ''' </summary>
    Function print_RemitoC(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Try
            Dim fuente As New Font("Consolas", 8)
            Dim fuente1 As New Font("Arial", 10, FontStyle.Bold)
            Dim fuente3 As New Font("Arial", 12, FontStyle.Bold)
            Dim fuente4 As New Font("Arial", 22, FontStyle.Bold)
            Dim y As Integer

            ' Header trace: the rule is at y 0, the shop name at 20, the three address lines at
            ' 70, 85 and 100, and the closing rule at 115.
            y = 0
            e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)
            y = y + 20
            e.Graphics.DrawString("Almacen Modelo", fuente4, Brushes.Black, 5, y)
            y = y + 50
            e.Graphics.DrawString("Juana Perez", fuente, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("Calle Uno y Calle Dos", fuente, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("Ciudad Ejemplo - Provincia", fuente, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)

            y = y + 20
            e.Graphics.DrawString("Remito Interno (C)", fuente3, Brushes.Black, 10, y)
            y = y + 20
            e.Graphics.DrawString("(no valido como factura)", fuente, Brushes.Black, 10, y)

            y = y + 20
            ' The receipt number is printed behind a fixed "0000 - " prefix. The date comes from
            ' VentaDiaria.txtFecha, while the time below is the clock at the moment of printing.
            e.Graphics.DrawString("Numero: 0000 - " + VentaDiaria.txtRemito.Text, fuente, Brushes.Black, 10, y)

            y = y + 15
            e.Graphics.DrawString("Fecha: " + VentaDiaria.txtFecha.Text, fuente, Brushes.Black, 10, y)

            y = y + 15
            e.Graphics.DrawString("Hora: " & Date.Now.ToShortTimeString(), fuente, Brushes.Black, 10, y)

            y = y + 15
            e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)

            y = y + 20
            ' Five lines are copied as they stand from VentaDiaria's text boxes and combo box, at
            ' y 240 to 300. TextBox14 and TextBox15 share one line, joined by " - ".
            e.Graphics.DrawString(VentaDiaria.TextBox11.Text, fuente, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaDiaria.TextBox12.Text, fuente, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaDiaria.ComboBox1.Text, fuente, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaDiaria.TextBox13.Text, fuente, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaDiaria.TextBox14.Text + " - " + VentaDiaria.TextBox15.Text, fuente, Brushes.Black, 10, y)


            y = y + 15
            e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)

            ' After the rule at 315, y becomes 320. Each non-empty grid row then adds 15 before
            ' each of its two lines, so the first row lands at 335 and 350 and the second at 365
            ' and 380.
            y = y + 5

            Dim i As Integer = 0
            ' Rows 0 to 49 are read by index, so the grid must hold at least 50 rows. With fewer,
            ' Rows(i) throws, the Catch shows an error box, and the page is printed only up to
            ' that point.
            Do While i < 50
                ' Rows whose first cell is blank are skipped. The late-bound comparison treats a
                ' Nothing cell value like "", so unset rows are skipped too.
                If VentaDiaria.DataGridView2.Rows(i).Cells(0).Value <> "" Then

                    y = y + 15
                    ' The first line shows cells 2 and 3 as "a x b = " at x 0, with cell 4 in a
                    ' column at x 240. The second line prints cell 1 alone.
                    e.Graphics.DrawString(VentaDiaria.DataGridView2.Rows(i).Cells(2).Value & " x " & VentaDiaria.DataGridView2.Rows(i).Cells(3).Value & " = ", fuente, Brushes.Black, 0, y)
                    e.Graphics.DrawString(VentaDiaria.DataGridView2.Rows(i).Cells(4).Value, fuente, Brushes.Black, 240, y)

                    y = y + 15
                    e.Graphics.DrawString(VentaDiaria.DataGridView2.Rows(i).Cells(1).Value, fuente, Brushes.Black, 0, y)

                End If
                i = i + 1
            Loop


            ' With two filled rows the last line is at 380, so the rule falls at 400, the total at
            ' 430, the next rule at 450, the thanks line at 470 and the final rule at 480.
            y = y + 20
            e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)
            y = y + 30
            e.Graphics.DrawString("TOTAL $ " + VentaDiaria.lblTotal.Text, fuente3, Brushes.Black, 60, y)

            y = y + 20
            e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)
            y = y + 20
            e.Graphics.DrawString("     Gracias por su Visita - Vuelva Pronto", fuente1, Brushes.Black, 0, y)
            y = y + 10
            e.Graphics.DrawString("_____________________________________", fuente1, Brushes.Black, 0, y)

            ' Only one page is ever produced. Rows that fall below the printable area are not
            ' carried to a second page.
            e.HasMorePages = False
            fuente.Dispose()
            fuente1.Dispose()
            fuente3.Dispose()
            fuente4.Dispose()
        Catch ex As Exception
            MessageBox.Show("ERROR: " & ex.Message, "Administrador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Private Sub txtContado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtContado.KeyPress

        ' Verifica que el caracter presionado no sea un número ni una tecla especial, 
        ' en cuyo caso se cancela la pulsación. 

        If e.KeyChar.ToString = "." Then
            ' The "." key becomes ",", so the keypad decimal point types the comma that TryParse in
            ' SumarPagos expects as decimal separator.
            e.KeyChar = ","
        End If

        ' IsNumeric is true only for digit characters here, so letters, "-", spaces and the like
        ' are dropped, while control keys such as Backspace pass. For example, "a" is rejected,
        ' "7" passes and "." arrives as "," and is let through just below.
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)

        'Let KeyChars with value comma, decimal separator, pass. 

        If e.KeyChar = "," Then
            ' The comma is allowed back in after the filter, with no check for an existing one, so
            ' a box can hold several commas.
            e.Handled = False
        End If

        If e.KeyChar = vbCr Then
            e.Handled = False
        End If

    End Sub


    ''' <summary>
    ''' Same filter as the cash box: "." becomes ",", and only digits, the comma and control keys
    ''' reach the text.
    ''' </summary>
    Private Sub txtTransferencia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTransferencia.KeyPress

        ' Verifica que el caracter presionado no sea un número ni una tecla especial, 
        ' en cuyo caso se cancela la pulsación. 

        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If

        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)

        'Let KeyChars with value comma, decimal separator, pass. 

        If e.KeyChar = "," Then
            e.Handled = False
        End If

        If e.KeyChar = vbCr Then
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Same filter for the debit box, so every payment box accepts the same characters and
    ''' SumarPagos parses all six alike.
    ''' </summary>
    Private Sub txtDebito_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDebito.KeyPress

        ' Verifica que el caracter presionado no sea un número ni una tecla especial, 
        ' en cuyo caso se cancela la pulsación. 

        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If

        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)

        'Let KeyChars with value comma, decimal separator, pass. 

        If e.KeyChar = "," Then
            e.Handled = False
        End If

        If e.KeyChar = vbCr Then
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Same filter for the credit box: digits, the comma (or "." turned into it) and control keys.
    ''' </summary>
    Private Sub txtCredito_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCredito.KeyPress

        ' Verifica que el caracter presionado no sea un número ni una tecla especial, 
        ' en cuyo caso se cancela la pulsación. 

        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If

        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)

        'Let KeyChars with value comma, decimal separator, pass. 

        If e.KeyChar = "," Then
            e.Handled = False
        End If

        If e.KeyChar = vbCr Then
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Same filter for the cheques box, keeping its input in the format SumarPagos parses.
    ''' </summary>
    Private Sub txtCheques_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCheques.KeyPress

        ' Verifica que el caracter presionado no sea un número ni una tecla especial, 
        ' en cuyo caso se cancela la pulsación. 

        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If

        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)

        'Let KeyChars with value comma, decimal separator, pass. 

        If e.KeyChar = "," Then
            e.Handled = False
        End If

        If e.KeyChar = vbCr Then
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Same filter for the last box. Any change to the allowed characters has to be repeated in all
    ''' six KeyPress handlers to keep them in step.
    ''' </summary>
    Private Sub txtOtros_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOtros.KeyPress

        ' Verifica que el caracter presionado no sea un número ni una tecla especial, 
        ' en cuyo caso se cancela la pulsación. 

        If e.KeyChar.ToString = "." Then
            e.KeyChar = ","
        End If

        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)

        'Let KeyChars with value comma, decimal separator, pass. 

        If e.KeyChar = "," Then
            e.Handled = False
        End If

        If e.KeyChar = vbCr Then
            e.Handled = False
        End If

    End Sub

End Class
