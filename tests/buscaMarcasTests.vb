''' <summary>
''' Drives the buscaMarcas form against freshly created databases: rubros rows fill the grid, Enter
''' in the text box filters by part of the description, and Enter in the grid copies the chosen
''' description and idtxt into another form. The global classVariables.dondeBuscaLaboratorio must be
''' set before the grid Enter, because it picks whether Articulos or Marcas receives the values.
''' </summary>
Public Class buscaMarcasTests

    <Fact>
    Public Sub BuscaRubrosPorParteDeLaDescripcionYPasaElElegido()
        Bases.Nuevas()
        Bases.Ejecutar("Marcas", "INSERT INTO rubros (descripcion,idtxt) VALUES ('ACEITES','1'),('VINAGRES','2'),('ACEITUNAS','3')")
        Dim f As New Sistema.buscaMarcas
        f.Show()
        Assert.Equal(3, f.DataGridView1.Rows.Count)
        f.TextBox1.Text = "EITU"
        ' "EITU" occurs only inside ACEITUNAS, so the grid drops from 3 rows to 1.
        Soltar(f.TextBox1, Keys.Enter)
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Sistema.classVariables.dondeBuscaLaboratorio = "Articulos"
        Tecla(f.DataGridView1, Keys.Enter)
        Assert.Equal("ACEITUNAS", Sistema.My.MyProject.Forms.Articulos.TextBox7.Text)
        Assert.Equal("3", Sistema.My.MyProject.Forms.Articulos.TextBox8.Text)
    End Sub

    <Fact>
    Public Sub EnterDesdeMarcasPasaDescripcionEIdYSinResultadosNoFalla()
        Bases.Nuevas()
        Bases.Ejecutar("Marcas", "INSERT INTO rubros (descripcion,idtxt) VALUES ('ACEITES','1'),('VINAGRES','2')")
        Dim f As New Sistema.buscaMarcas
        f.Show()
        ' TextBox2 starts as "9" so the assertion proves Enter replaced it with the first row's id
        ' "1".
        Sistema.My.MyProject.Forms.Marcas.TextBox2.Text = "9"
        Sistema.classVariables.dondeBuscaLaboratorio = "Laboratorios"
        Tecla(f.DataGridView1, Keys.Enter)
        Assert.Equal({"ACEITES", "1"}, {Sistema.My.MyProject.Forms.Marcas.TextBox1.Text, Sistema.My.MyProject.Forms.Marcas.TextBox2.Text})
        f = New Sistema.buscaMarcas
        f.Show()
        f.TextBox1.Text = "YERBA"
        ' "YERBA" matches no rubro, leaving the grid empty; pressing Enter there must neither
        ' throw nor close the form.
        Soltar(f.TextBox1, Keys.Enter)
        Sistema.classVariables.dondeBuscaLaboratorio = "Articulos"
        Tecla(f.DataGridView1, Keys.Enter)
        Assert.False(f.IsDisposed)
    End Sub
End Class
