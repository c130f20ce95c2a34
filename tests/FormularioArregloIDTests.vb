''' <summary>
''' Each test builds its own Varios database. Button7 rewrites nro_let and letras of each of the
''' three rows as its id padded to eight digits, so 3 becomes 00000003. CargoVarios with an empty
''' filter returns 2 of the 3 rows: the empty razonsoc is counted and the NULL one is not.
''' </summary>
Public Class FormularioArregloIDTests

    <Fact>
    Public Sub ActualizarRenumeraCadaComprobanteDesdeSuId()
        Bases.Nuevas()
        For Each id In {3, 7, 12}
            Bases.Ejecutar("Varios", "INSERT INTO varios (id,razonsoc,nro_let) VALUES (?,'CLIENTE','1')", id)
        Next
        Dim f As New Sistema.FormularioArregloID
        f.Show()
        f.Button7.PerformClick()
        Dim tabla = Bases.Consultar("Varios", "SELECT id, nro_let, letras FROM varios ORDER BY id")
        Assert.Equal({"00000003", "00000007", "00000012"}, tabla.Rows.Cast(Of DataRow).Select(Function(r) r("nro_let")).ToArray())
        Assert.Equal({"00000003", "00000007", "00000012"}, tabla.Rows.Cast(Of DataRow).Select(Function(r) r("letras")).ToArray())
    End Sub

    <Fact>
    Public Sub LikeConPorcientoListaTodoMenosLaRazonSocialNula()
        Bases.Nuevas()
        Bases.Ejecutar("Varios", "INSERT INTO varios (razonsoc) VALUES ('CLIENTE'),(''),(NULL)")
        Dim f As New Sistema.FormularioArregloID
        Assert.Equal(2, f.CargoVarios("").Rows.Count)
    End Sub
End Class
