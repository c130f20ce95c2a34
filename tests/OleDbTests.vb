''' <summary>
''' Pins down the OleDb behaviour the screens depend on. A missing database is built from its schema
''' when first opened. Parameters bind by position, so a name used twice takes two values. MAX(ID)
''' plus one gives the next padded voucher number.
''' </summary>
Public Class OleDbTests

    <Fact>
    Public Sub UnaBaseFaltanteSeCreaDesdeSuEsquemaAlAbrirla()
        Bases.Nuevas()
        Assert.Equal(0, New Sistema.FormularioArregloID().CargoVarios("").Rows.Count)
        Assert.Equal("0", Bases.Consultar("Varios", "SELECT nro1 FROM consultas").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub UnNombreRepetidoTomaUnParametroPorCadaAparicion()
        Bases.Nuevas()
        Bases.Ejecutar("Clientes", "INSERT INTO clientes (razon_soc,cod_client,saldo) VALUES ('A','0007',0)")
        Dim con = Bases.OleDb("OleDbConnection", "Data Source=\\Servidor\AB.Net\Bases\Clientes.mdb")
        con.Open()
        ' The SQL of FormularioVarios.vb, with the values in the order the code adds them.
        Dim cmd = Bases.OleDb("OleDbCommand", "UPDATE clientes SET cod_client = @cod_client ,saldo = @saldo WHERE cod_client = @cod_client", con)
        ' Binding is by order: the first @cod_client sets the new code 0008 and the second matches
        ' the old 0007. The "1.250,50" string is stored as 1250.5.
        cmd.Parameters.AddWithValue("@cod_client", "0008")
        cmd.Parameters.AddWithValue("@saldo", "1.250,50")
        cmd.Parameters.AddWithValue("@cod_client", "0007")
        cmd.ExecuteNonQuery()
        con.Close()
        Dim fila = Bases.Consultar("Clientes", "SELECT cod_client, saldo FROM clientes").Rows(0)
        Assert.Equal("0008", fila(0))
        Assert.Equal(1250.5, fila(1))
    End Sub

    <Fact>
    Public Sub MaxIdDaElUltimoNumeroDeLaTabla()
        Bases.Nuevas()
        Bases.Ejecutar("Varios", "INSERT INTO varios (id) VALUES (5),(41),(7)")
        Dim con = Bases.OleDb("OleDbConnection", "Data Source=\\Servidor\VET.NET\Bases\Varios.mdb")
        con.Open()
        ' As FormularioVarios.vb reads the next voucher number.
        Dim dr = Bases.OleDb("OleDbCommand", "SELECT MAX(ID)FROM varios", con).ExecuteReader()
        Assert.True(dr.Read())
        ' "41" + 1 adds as numbers under VB's late conversion, giving 42, which is padded to
        ' "00000042".
        Assert.Equal("00000042", (dr.Item(0).ToString() + 1).ToString().PadLeft(8, "0"))
        dr.Close()
        con.Close()
    End Sub
End Class
