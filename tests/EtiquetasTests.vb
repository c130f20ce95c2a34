Imports Sistema

' Etiquetas as a user drives it. The confirmations are real MsgBox dialogs: Contestar answers the one with the given
' title from a WinForms timer, which runs inside the dialog's own modal loop.
Public Class EtiquetasTests
    Implements IDisposable

    Private ReadOnly pantalla As Etiquetas

    Public Sub New()
        Bases.Nuevas()
        ' Three articles with codes 00007, 00012 and 00020 are inserted through ? parameters, and
        ' the label queue in the Etiquetas database starts with CLAVO alone.
        For Each a In {({"TORNILLO 3MM", "7790001000011", "00007"}), ({"TUERCA 5MM", "7790001000028", "00012"}), ({"ARANDELA", "7790001000035", "00020"})}
            Bases.Ejecutar("Articulos", "INSERT INTO articulos (descripcion, codbarra, cod_art) VALUES (?, ?, ?)", a(0), a(1), a(2))
        Next
        Bases.Ejecutar("Etiquetas", "INSERT INTO articulos (cod_art, descripcion, codbarra) VALUES ('00099', 'CLAVO', '779')")
        Sistema.My.MyProject.Forms.Principal.Show()
        pantalla = Sistema.My.MyProject.Forms.Etiquetas
        pantalla.MdiParent = Sistema.My.MyProject.Forms.Principal
        pantalla.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing Principal also closes its MDI children, this screen included.
        Sistema.My.MyProject.Forms.Principal.Close()
    End Sub

    Private Function Cola() As List(Of String)
        ' Returns the descriptions of the queue grid's rows, in display order.
        Return pantalla.DataGridView2.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("descripcion").Value.ToString()).ToList()
    End Function

    <Fact>
    Public Sub AlAbrirMuestraLaColaConDescripcionCodBarraYCodigo()
        Assert.Equal({"CLAVO"}, Cola())
        Dim columnas = pantalla.DataGridView2.Columns
        ' The three visible columns carry these headers, and the internal codigo column is kept
        ' but hidden.
        Assert.Equal({"Descripcion", "Cod Barr", "Codigo"}, {"descripcion", "codbarra", "cod_art"}.Select(Function(c) columnas(c).HeaderText))
        Assert.False(columnas("codigo").Visible)
    End Sub

    <Fact>
    Public Sub IdentificaElArticuloPorCodigoYPorCodigoDeBarras()
        ' Code 12 is padded to 00012 and fills the description and barcode; the barcode box finds
        ' ARANDELA the same way.
        pantalla.TextBox1.Text = "12"
        Tecla(pantalla, "TextBox1_KeyDown", Keys.Enter)
        Assert.Equal({"00012", "TUERCA 5MM", "7790001000028"}, {pantalla.TextBox1.Text, pantalla.TextBox2.Text, pantalla.TextBox9.Text})

        pantalla.TextBox9.Text = "7790001000035"
        Tecla(pantalla, "TextBox9_KeyDown", Keys.Enter)
        Assert.Equal({"00020", "ARANDELA", "7790001000035"}, {pantalla.TextBox1.Text, pantalla.TextBox2.Text, pantalla.TextBox9.Text})
    End Sub

    <Fact>
    Public Sub UnCodigoQueNoExisteDejaLasCajasComoEstaban()
        pantalla.TextBox1.Text = "7"
        Tecla(pantalla, "TextBox1_KeyDown", Keys.Enter)
        ' After TORNILLO is loaded, an unknown 55 is only padded to 00055: the description and
        ' barcode keep the previous article's values.
        pantalla.TextBox1.Text = "55"
        Tecla(pantalla, "TextBox1_KeyDown", Keys.Enter)
        Assert.Equal({"00055", "TORNILLO 3MM", "7790001000011"}, {pantalla.TextBox1.Text, pantalla.TextBox2.Text, pantalla.TextBox9.Text})
    End Sub

    <Fact>
    Public Sub BuscaArticuloPorDescripcionLoPasaAEtiquetas()
        pantalla.Button1.PerformClick()
        Dim busqueda = Sistema.My.MyProject.Forms.buscaArticulo
        ' buscaArticulo opens as another child of Principal; TUER leaves one row, and Enter on it
        ' closes the search and fills this screen.
        Assert.Same(Sistema.My.MyProject.Forms.Principal, busqueda.MdiParent)
        busqueda.TextBox1.Text = "TUER"
        Tecla(busqueda, "TextBox1_KeyUp", Keys.Enter)
        Assert.Equal(1, busqueda.DataGridView1.Rows.Count)
        Tecla(busqueda, "DataGridView1_KeyDown", Keys.Enter)
        Assert.True(busqueda.IsDisposed)
        Assert.Equal({"00012", "TUERCA 5MM", "7790001000028"}, {pantalla.TextBox1.Text, pantalla.TextBox2.Text, pantalla.TextBox9.Text})
    End Sub

    <Fact>
    Public Sub AgregarEtiquetaConfirmadaLaSumaALaCola()
        pantalla.TextBox1.Text = "7"
        Tecla(pantalla, "TextBox1_KeyDown", Keys.Enter)
        ' The Yes is queued before the click because the confirmation is modal and PerformClick
        ' returns only after it closes.
        Contestar("Agregar Etiqueta", DialogResult.Yes)
        pantalla.Button7.PerformClick()
        ' The confirmed label is stored with its code, description and barcode and appended after
        ' CLAVO, and the description box is cleared for the next label.
        Dim fila = Bases.Consultar("Etiquetas", "SELECT cod_art, descripcion, codbarra FROM articulos WHERE cod_art = '00007'").Rows(0)
        Assert.Equal({"00007", "TORNILLO 3MM", "7790001000011"}, fila.ItemArray)
        Assert.Equal({"CLAVO", "TORNILLO 3MM"}, Cola())
        Assert.Equal("", pantalla.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub EliminarEtiquetasConfirmadoVaciaLaCola()
        Contestar("Eliminar Etiquetas", DialogResult.Yes)
        pantalla.Button4.PerformClick()
        ' A confirmed deletion empties both the stored table and the grid.
        Assert.Equal(0, Bases.Consultar("Etiquetas", "SELECT * FROM articulos").Rows.Count)
        Assert.Empty(Cola())
    End Sub

    <Fact>
    Public Sub EliminarEtiquetasRespondidoNoDejaLaCola()
        Contestar("Eliminar Etiquetas", DialogResult.No)
        pantalla.Button4.PerformClick()
        ' Answering No keeps CLAVO in both the grid and the table.
        Assert.Equal({"CLAVO"}, Cola())
        Assert.Equal(1, Bases.Consultar("Etiquetas", "SELECT * FROM articulos").Rows.Count)
    End Sub

    <Fact>
    Public Sub ImprimirAbreFormEtiquetasConLaCola()
        pantalla.btnNuevo.PerformClick()
        Dim informe = Sistema.My.MyProject.Forms.formEtiquetas
        Assert.Same(Sistema.My.MyProject.Forms.Principal, informe.MdiParent)
        Dim grilla = informe.ReportViewer1.Grilla
        ' btnNuevo opens formEtiquetas as a child of Principal; its grid carries the queue's three
        ' columns, and its first row holds CLAVO's stored values.
        Assert.Equal({"descripcion", "codbarra", "cod_art"}, grilla.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name))
        Assert.Equal({"CLAVO", "779", "00099"}, grilla.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))
    End Sub

    <Fact>
    Public Sub UnaEtiquetaQueNoSeGuardaNoTrabaLasSiguientes()
        ' With the table renamed, adding a label throws out of PerformClick. After renaming it
        ' back, the next add works, and the queue holds only CLAVO and TORNILLO, so the failed add
        ' stored nothing.
        Bases.Ejecutar("Etiquetas", "ALTER TABLE articulos RENAME TO otra")
        pantalla.TextBox1.Text = "7"
        Tecla(pantalla, "TextBox1_KeyDown", Keys.Enter)
        Contestar("Agregar Etiqueta", DialogResult.Yes)
        Assert.ThrowsAny(Of Exception)(Sub() pantalla.Button7.PerformClick())
        Bases.Ejecutar("Etiquetas", "ALTER TABLE otra RENAME TO articulos")
        ' A new Yes is queued for the second confirmation box.
        Contestar("Agregar Etiqueta", DialogResult.Yes)
        pantalla.Button7.PerformClick()
        Assert.Equal({"CLAVO", "TORNILLO 3MM"}, Cola())
    End Sub
End Class
