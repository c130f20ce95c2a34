Imports System.Reflection

Public Class buscaMarcasTests

    Private Shared Sub Tecla(control As Control, evento As String, tecla As Keys)
        GetType(Control).GetMethod(evento, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {New KeyEventArgs(tecla)})
    End Sub

    <Fact>
    Public Sub BuscaRubrosPorParteDeLaDescripcionYPasaElElegido()
        Bases.Nuevas()
        Bases.Ejecutar("Marcas", "INSERT INTO rubros (descripcion,idtxt) VALUES ('ACEITES','1'),('VINAGRES','2'),('ACEITUNAS','3')")
        Dim f As New Sistema.buscaMarcas
        f.Show()
        Assert.Equal(3, f.DataGridView1.Rows.Count)
        f.TextBox1.Text = "EITU"
        Tecla(f.TextBox1, "OnKeyUp", Keys.Enter)
        Assert.Equal(1, f.DataGridView1.Rows.Count)
        Sistema.classVariables.dondeBuscaLaboratorio = "Articulos"
        Tecla(f.DataGridView1, "OnKeyDown", Keys.Enter)
        Assert.Equal("ACEITUNAS", Sistema.My.MyProject.Forms.Articulos.TextBox7.Text)
        Assert.Equal("3", Sistema.My.MyProject.Forms.Articulos.TextBox8.Text)
    End Sub
End Class
