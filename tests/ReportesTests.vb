Imports System.IO
Imports System.Reflection
Imports Microsoft.Reporting.WinForms
Imports Sistema

Public Class ReportesTests

    ' Opens a new instance of the report form, found by its class name.
    Private Shared Function Abrir(nombre As String) As Form
        ' Creates a new instance by class name from Sistema's assembly rather than the My.Forms
        ' default. Show runs the form's load, which fills the viewer.
        Dim f As Form = Activator.CreateInstance(GetType(Principal).Assembly.GetType("Sistema." & nombre))
        f.Show()
        Return f
    End Function

    ' The rows the viewer shows, one line each.
    Private Shared Function Filas(f As Form) As String
        ' Cells are joined with spaces and rows with line feeds, so Contains can search the whole
        ' listing at once.
        Dim visor = f.Controls.OfType(Of ReportViewer)().First()
        Return String.Join(vbLf, visor.Grilla.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))))
    End Function

    ''' <summary>
    ''' Each case gives a form, the database to seed and its SQL. Every case inserts the same name
    ''' and the amount 1250.5, which the listing must show as "1250,5". For formListaVellerix, which
    ''' has no amount column, the value sits inside the address. For formListaCtaCteDet it sits in
    ''' the articulos row that accompanies the remito.
    ''' </summary>
    <Theory>
    <InlineData("formListaRemitos", "Remitos", "INSERT INTO remitos (fecha, nroletra, razonsoc, total, tipocomp, usuario) VALUES ('2024-03-05', '00000007', 'PEREZ JUAN', 1250.5, 'VentaCdo', 'ana')")>
    <InlineData("formListaRemitosUsuario", "Remitos", "INSERT INTO remitos (fecha, nroletra, razonsoc, total, tipocomp, usuario) VALUES ('2024-03-05', '00000007', 'PEREZ JUAN', 1250.5, 'VentaCdo', 'ana')")>
    <InlineData("formListaRemitosCtaCte", "Remitos", "INSERT INTO remitos (fecha, nroletra, razonsoc, total, tipocomp) VALUES ('2024-03-05', '00000008', 'PEREZ JUAN', 1250.5, 'VentCtaCte')")>
    <InlineData("formListaRemitosUsuarioCtaCte", "Remitos", "INSERT INTO remitos (fecha, nroletra, razonsoc, total, tipocomp, usuario) VALUES ('2024-03-05', '00000008', 'PEREZ JUAN', 1250.5, 'VentCtaCte', 'ana')")>
    <InlineData("formListaCtaCteRem", "Remitos", "INSERT INTO remitos (fecha, nroletra, razonsoc, total, tipocomp) VALUES ('2024-03-05', '00000008', 'PEREZ JUAN', 1250.5, 'VentCtaCte')")>
    <InlineData("formListaCtaCteDet", "Remitos", "INSERT INTO remitos (nroletra, razonsoc, tipocomp) VALUES ('00000008', 'PEREZ JUAN', 'VentCtaCte'); INSERT INTO articulos (nroletra, fecha, codigo, descripcion, cantidad, unitario, total) VALUES ('00000008', '2024-03-05', '42', 'PEREZ JUAN', 2, 625.25, 1250.5)")>
    <InlineData("formListaCtaCtePag", "CajaDiaria", "INSERT INTO varios (fecha, codcli, descli, nrocomp, total, tipocomp) VALUES ('2024-03-05', '15', 'PEREZ JUAN', '00000008', 1250.5, 'PagoCtaCte')")>
    <InlineData("formListaCajaDiaria1", "CajaDiaria", "INSERT INTO varios (fecha, hora, descli, nrocomp, total, tipocomp, contado) VALUES ('2024-03-05', '2024-03-05 10:30:00', 'PEREZ JUAN', '00000008', 1250.5, 'PagoCtaCte', 1250.5)")>
    <InlineData("formListaCtaCteCliDetalle", "Varios", "INSERT INTO varios (fecha, nro_let, razonsoc, total, tipocomp) VALUES ('2024-03-05', '00000008', 'PEREZ JUAN', 1250.5, 'CtaCte')")>
    <InlineData("formCuota", "Varios", "INSERT INTO cuotas (codsocio, nombre, fecha, importe) VALUES ('15', 'PEREZ JUAN', '2024-03-05', 1250.5)")>
    <InlineData("formFicha", "Varios", "INSERT INTO cuotas (codsocio, nombre, fecha, importe) VALUES ('15', 'PEREZ JUAN', '2024-03-05', 1250.5)")>
    <InlineData("formCuotasPorCod", "Varios", "INSERT INTO cuotas (codsocio, nombre, fecha, importe) VALUES ('15', 'PEREZ JUAN', '2024-03-05', 1250.5)")>
    <InlineData("formCuotasPorFecha", "Varios", "INSERT INTO cuotas (codsocio, nombre, fecha, importe) VALUES ('15', 'PEREZ JUAN', '2024-03-05', 1250.5)")>
    <InlineData("formGastosPorFecha", "CajaDiaria", "INSERT INTO gastos (fecha, descripcion, importe) VALUES ('2024-03-05', 'PEREZ JUAN', 1250.5)")>
    <InlineData("formListaVellerix", "Varios", "INSERT INTO socios (codsocio, nombre, domicilio, telefono) VALUES ('15', 'PEREZ JUAN', 'SAN MARTIN 1250,5', '4321')")>
    Public Sub CadaInformeMuestraLasFilasDeSuTabla(formulario As String, base As String, sql As String)
        ' Fresh databases per case, so rows from earlier cases cannot satisfy the assertions.
        Bases.Nuevas()
        Bases.Ejecutar(base, sql)
        Dim f = Abrir(formulario)
        Dim texto = Filas(f)
        ' The form is closed before asserting, so a failed assertion does not leave it open.
        f.Close()
        Assert.Contains("PEREZ JUAN", texto)
        Assert.Contains("1250,5", texto)
    End Sub

    <Fact>
    Public Sub LosRemitosDeContadoYLosDeCuentaCorrienteVanEnListasAparte()
        Bases.Nuevas()
        ' One cash remito ("VentaCdo") and one current-account remito ("VentCtaCte"). Each list
        ' must show its own and leave out the other.
        Bases.Ejecutar("Remitos", "INSERT INTO remitos (nroletra, razonsoc, total, tipocomp) VALUES ('00000001', 'CONTADO SA', 10, 'VentaCdo'), ('00000002', 'CUENTA SRL', 20, 'VentCtaCte')")
        Dim contado = Abrir("formListaRemitos")
        Dim cuenta = Abrir("formListaRemitosCtaCte")
        Assert.Contains("CONTADO SA", Filas(contado))
        Assert.DoesNotContain("CUENTA SRL", Filas(contado))
        Assert.Contains("CUENTA SRL", Filas(cuenta))
        Assert.DoesNotContain("CONTADO SA", Filas(cuenta))
        contado.Close()
        cuenta.Close()
    End Sub

    <Fact>
    Public Sub PdfEscribeElInformeEnElArchivoElegido()
        Bases.Nuevas()
        Bases.Ejecutar("CajaDiaria", "INSERT INTO gastos (fecha, descripcion, importe) VALUES ('2024-03-05', 'LUZ DE MARZO', 1250.5)")
        Dim f As New formGastosPorFecha()
        f.Show()
        ' A Guid name in the temp folder, so the file cannot already exist.
        Dim archivo = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
        ' The save dialog runs its own loop: when it is idle, type the file name and press Guardar.
        Dim elegir As EventHandler = Sub()
                                         ' Finds the open SaveFileDialog through each open form's
                                         ' private "owner" field. Forms without that field give
                                         ' Nothing and are dropped by OfType. On idle ticks before
                                         ' the dialog appears, nothing is found and the handler
                                         ' returns.
                                         Dim dialogo = Application.OpenForms.Cast(Of Form).Select(Function(d) d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(d)).OfType(Of SaveFileDialog).FirstOrDefault()
                                         If dialogo Is Nothing Then Return
                                         ' Sets the file name and clicks save through FileDialog's
                                         ' private combo box and button fields.
                                         CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogo), ComboBox).Text = archivo
                                         CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogo), Button).PerformClick()
                                     End Sub
        ' The handler is attached before the click because btnPdf blocks inside the dialog. It is
        ' removed afterwards so later idle ticks touch no other dialog.
        AddHandler Application.Idle, elegir
        f.btnPdf.PerformClick()
        RemoveHandler Application.Idle, elegir
        f.Close()
        ' With "-" as the output, pdftotext writes the text to standard output, which Comando
        ' returns. The path is quoted.
        Assert.Contains("LUZ DE MARZO", Bases.Comando("pdftotext", """" & archivo & """ -"))
    End Sub

    <Fact>
    Public Sub ImprimirDaUnaHojaConLasFilas()
        Bases.Nuevas()
        Bases.Ejecutar("Varios", "INSERT INTO socios (codsocio, nombre, domicilio, telefono) VALUES ('15', 'GOMEZ ANA', 'SAN MARTIN 12', '4321')")
        Dim f As New formListaVellerix()
        f.Show()
        ' Impreso returns the text printed while the click runs.
        Dim impreso = Bases.Impreso(Sub() f.btnImprimir.PerformClick())
        f.Close()
        Assert.Contains("GOMEZ ANA", impreso)
    End Sub

    <Fact>
    Public Sub LaTablaCtasCtesTieneLasColumnasDeVarios()
        Bases.Nuevas()
        ' The table is emptied so only its columns matter. Lower-cased names are then compared in
        ' order with dsVarios' CtasCtes table.
        Bases.Ejecutar("Varios", "DELETE FROM varios")
        Dim columnas = Bases.Consultar("Varios", "SELECT * FROM varios").Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName.ToLower())
        Assert.Equal(columnas, New dsVarios().Tables("CtasCtes").Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName.ToLower()))
    End Sub
End Class
