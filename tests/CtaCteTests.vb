Imports System.IO

' A payment on a customer's current account: buscaCtaCte, then CajaDiariaCtaCte, driven as a user does.
Public Class CtaCteTests
    Implements IDisposable

    Private ReadOnly F As Sistema.My.MyProject.MyForms = Sistema.My.MyProject.Forms

    ' One customer; buscaCtaCte open as Principal's button opens it.
    Public Sub New()
        Bases.Nuevas()
        Bases.Ejecutar("Clientes", "INSERT INTO clientes (razon_soc,cuit,tipo_iva,domicilio,ciudad,provincia,cod_client) VALUES ('JUAN PEREZ','20123','MONOTRIBUTO','SAN MARTIN 1','SALTA','SALTA','0001')")
        F.Principal.Show()
        F.buscaCtaCte.MdiParent = F.Principal
        F.buscaCtaCte.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Principal is closed first, then any forms still open, through a list copy because
        ' closing changes OpenForms.
        F.Principal.Close()
        For Each formulario As Form In Application.OpenForms.Cast(Of Form)().ToList()
            formulario.Close()
        Next
    End Sub

    ' Part of the name and Enter, Enter on the customer found, the amount, "Pagar": the checkout.
    Private Function Pagar(importe As String) As Sistema.CajaDiariaCtaCte
        F.buscaCtaCte.TextBox1.Text = "PEREZ"
        Soltar(F.buscaCtaCte.TextBox1, Keys.Enter)
        Tecla(F.buscaCtaCte.DataGridView1, Keys.Enter)
        F.buscaCtaCte.txtImporte.Text = importe
        F.buscaCtaCte.btnPagar.PerformClick()
        ' The checkout returned is the default CajaDiariaCtaCte instance that the Pagar click
        ' opened.
        Return F.CajaDiariaCtaCte
    End Function

    <Fact>
    Public Sub ElPagoSeRepartePorLasSeisCajasConElTotalAlDia()
        ' The amount typed in buscaCtaCte reaches the checkout as 1.000,00. After contado 600 and
        ' transferencia 400,5, the label shows their sum, 1.000,50.
        Dim caja = Pagar("1000")
        Assert.Equal("JUAN PEREZ", caja.lblNombre.Text)
        Assert.Equal("1.000,00", caja.lblImporte.Text)
        caja.txtContado.Text = "600"
        caja.txtTransferencia.Text = "400,5"
        Assert.Equal("1.000,50", caja.lblImporte.Text)
    End Sub

    <Fact>
    Public Sub AceptarGuardaElReciboYLaCajaEImprimeElRecibo()
        Dim caja = Pagar("1000")
        caja.txtContado.Text = "600"
        caja.txtTransferencia.Text = "400,5"
        ' The payment is accepted inside Bases.Impreso so that the receipt's printed text can be
        ' checked.
        Dim texto = Bases.Impreso(Sub() caja.btnAceptar.PerformClick())
        Dim fila = Bases.Consultar("CajaDiaria", "SELECT codcli, descli, nrocomp, tipocomp, contado, transferencia FROM varios").Rows(0)
        Assert.Equal({"0001", "JUAN PEREZ", "00000001", "PagoCtaCte", "600", "400,5"}, fila.ItemArray.Select(Function(x) x.ToString).ToArray())
        Dim recibo = Bases.Consultar("Remitos", "SELECT codcli, razonsoc, tipocomp, nroletra FROM remitos").Rows(0)
        Assert.Equal({"0001", "JUAN PEREZ", "PagoCtaCte", "00000001"}, recibo.ItemArray.Select(Function(x) x.ToString).ToArray())
        Assert.Contains("Recibo Cta Cte", texto)
        Assert.Contains("Numero: 0006 - 00000001", texto)
        Assert.Contains("RECIBIMOS DE: JUAN PEREZ", texto)
        Assert.Contains("LA SUMA DE $ 1.000,50", texto)
        ' Accepting closes the checkout, and a new formListaCtaCtePag lists the payment with the
        ' customer and the receipt number.
        Assert.True(caja.IsDisposed)
        Dim informe As New Sistema.formListaCtaCtePag()
        informe.Show()
        Dim pago = informe.ReportViewer1.Grilla.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString)
        Assert.Contains("JUAN PEREZ", pago)
        Assert.Contains("00000001", pago)
    End Sub

    <Fact>
    Public Sub LasSeisCajasSeGuardanComoSeEscribieron()
        ' Only transferencia through otros are typed, yet contado is stored as 1: the amount from
        ' buscaCtaCte arrives already in the contado box.
        Dim caja = Pagar("1")
        caja.txtTransferencia.Text = "2,5"
        caja.txtDebito.Text = "3"
        caja.txtCredito.Text = "4,25"
        caja.txtCheques.Text = "5"
        caja.txtOtros.Text = "6,75"
        ' Every box is stored in its own column exactly as typed, commas included.
        caja.btnAceptar.PerformClick()
        Dim fila = Bases.Consultar("CajaDiaria", "SELECT contado, transferencia, debito, credito, cheque, otros FROM varios").Rows(0)
        Assert.Equal({"1", "2,5", "3", "4,25", "5", "6,75"}, fila.ItemArray.Select(Function(x) x.ToString).ToArray())
    End Sub

    <Fact>
    Public Sub CancelarCierraSinGuardar()
        Dim caja = Pagar("1000")
        caja.btnCancelar.PerformClick()
        Assert.True(caja.IsDisposed)
        ' The CajaDiaria file is never created, since nothing opened that database, and no receipt
        ' is stored in Remitos.
        Assert.False(File.Exists(Bases.Archivo("CajaDiaria")))
        Assert.Equal(0, Bases.Consultar("Remitos", "SELECT * FROM remitos").Rows.Count)
    End Sub

    <Fact>
    Public Sub MasChequesAbreLaEntradaDeChequesConElCliente()
        ' Button1 opens ChequesEntrada as an MDI child of Principal, already naming the paying
        ' customer.
        Pagar("1000").Button1.PerformClick()
        Assert.Equal("JUAN PEREZ", F.ChequesEntrada.lblDescripcion.Text)
        Assert.Same(F.Principal, F.ChequesEntrada.MdiParent)
    End Sub

    <Fact>
    Public Sub UnImporteMalFormadoCuentaCeroYUnImporteBorradoSeEscribeDeNuevo()
        Dim caja = Pagar("1000")
        ComaSolaYPagoBorrado(caja.txtDebito, caja.txtCredito, caja.txtContado, caja.lblImporte)
    End Sub

    ' The cash entry fails: the receipt is not printed and the checkout stays open to try again.
    <Fact>
    Public Sub SiLaCajaNoSeGuardaElPagoNoSeImprimeNiSeCierra()
        ' This first Ejecutar creates CajaDiaria from its schema, so varios exists to be renamed
        ' and the cash entry then fails.
        Bases.Ejecutar("CajaDiaria", "ALTER TABLE varios RENAME TO otra")
        Dim caja = Pagar("1000")
        ' The messages shown during Aceptar come in order: first the cash failure, last the
        ' payment failure.
        Dim mensajes = ServidorAfip.Mensajes(Sub() caja.btnAceptar.PerformClick())
        Assert.Equal("NO SE PUDO GUARDAR LA CAJA DIARIA PAGO CTA CTE", mensajes.First())
        Assert.Contains("NO SE PUDO GENERAR EL PAGO DE CTA CTE", mensajes.Last())
        Assert.False(caja.IsDisposed)
    End Sub
End Class
