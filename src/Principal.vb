''' <summary>
''' Main MDI window whose toolbar buttons and menu items each open one form inside it. Every handler
''' does the same two steps on the form's default instance: it sets MdiParent to this window, then
''' calls Show. Because the default instance is reused, clicking again brings up the form that is
''' already open instead of a second copy. Once that form is closed, the next access creates a new
''' one. The handlers share no state and can run in any order.
''' </summary>
Public Class Principal

    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ToolStripButton10.Click
        ' VentaDiaria is the same default instance that buscaArticulo and buscaCliente write into,
        ' so their results reach the window opened here.
        VentaDiaria.MdiParent = Me
        ' Show is modeless, so the handler returns at once and several child forms can be open
        ' together.
        VentaDiaria.Show()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' VentaAFIP likewise receives article codes in TextBox18 and customer codes in TextBox10
        ' from the search dialogs.
        VentaAFIP.MdiParent = Me
        VentaAFIP.Show()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' CargaProvee gets article codes from buscaArticulo through TextBox18.
        CargaProvee.MdiParent = Me
        CargaProvee.Show()
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        ' Etiquetas gets article codes from buscaArticulo through TextBox1.
        Etiquetas.MdiParent = Me
        Etiquetas.Show()
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        FormularioVarios.MdiParent = Me
        FormularioVarios.Show()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        FormularioArregloID.MdiParent = Me
        FormularioArregloID.Show()
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        buscaCtaCte.MdiParent = Me
        buscaCtaCte.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' The remito lists, like the other menu items, are separate forms; each item opens just
        ' its own.
        formListaRemitos.MdiParent = Me
        formListaRemitos.Show()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        formListaRemitosUsuario.MdiParent = Me
        formListaRemitosUsuario.Show()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        formListaRemitosCtaCte.MdiParent = Me
        formListaRemitosCtaCte.Show()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        formListaRemitosUsuarioCtaCte.MdiParent = Me
        formListaRemitosUsuarioCtaCte.Show()
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        formListaCajaDiaria1.MdiParent = Me
        formListaCajaDiaria1.Show()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        formListaCtaCteDet.MdiParent = Me
        formListaCtaCteDet.Show()
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        formListaCtaCtePag.MdiParent = Me
        formListaCtaCtePag.Show()
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        formListaCtaCteRem.MdiParent = Me
        formListaCtaCteRem.Show()
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        formListaCtaCteCliDetalle.MdiParent = Me
        formListaCtaCteCliDetalle.Show()
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        formCuota.MdiParent = Me
        formCuota.Show()
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        formCuotasPorCod.MdiParent = Me
        formCuotasPorCod.Show()
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        formCuotasPorFecha.MdiParent = Me
        formCuotasPorFecha.Show()
    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        formFicha.MdiParent = Me
        formFicha.Show()
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        formGastosPorFecha.MdiParent = Me
        formGastosPorFecha.Show()
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        ' Same pattern as above; a new menu entry needs only a handler like these and its form.
        formListaVellerix.MdiParent = Me
        formListaVellerix.Show()
    End Sub
End Class
