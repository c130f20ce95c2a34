Imports System.Data.OleDb

''' <summary>
''' Payment on a customer's current account: pick the customer, type the amount and "Pagar" opens
''' CajaDiariaCtaCte, whose "Aceptar" calls GuardarReciboCtaCte and then closes this form.
''' </summary>
Public Class buscaCtaCte

    Dim conexcli As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Clientes.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexrem As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Remitos.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

    Private Sub buscaCtaCte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.CharacterCasing = CharacterCasing.Upper
        DataGridView1.DataSource = Filtrar(TextBox1.Text)
        txtFecha.Text = DateTime.Now.ToString("dd/MM/yyyy")
        CargoUltimoIDRecibo()
    End Sub

    Public Function Filtrar(ByVal busqueda As String) As DataTable
        conexcli.Open()
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter("SELECT * FROM clientes WHERE razon_soc LIKE ?", conexcli)
        da.SelectCommand.Parameters.AddWithValue("@razon_soc", "%" & TextBox1.Text & "%")
        da.Fill(dt)
        conexcli.Close()
        Return dt
    End Function

    ''' <summary>
    ''' The receipt takes the next number of Remitos.mdb, MAX(ID) + 1 padded to eight digits, as
    ''' the sale screens number their remitos (Val: an empty table gives 1).
    ''' </summary>
    Function CargoUltimoIDRecibo()
        Dim nrorec As String = ""
        Dim CadenaSQL As String = "SELECT MAX(ID)FROM remitos"
        conexrem.Open()
        Dim cmd As New OleDbCommand(CadenaSQL, conexrem)
        Dim myReader As OleDbDataReader
        myReader = cmd.ExecuteReader()
        If myReader.Read() Then
            nrorec = Val(myReader.Item(0).ToString) + 1
        End If
        myReader.Close()
        conexrem.Close()
        txtRemito.Text = nrorec.PadLeft(8, "0")
    End Function

    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DataGridView1.DataSource = Filtrar(TextBox1.Text)
                DataGridView1.Select()
        End Select
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ElegirCliente()
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ElegirCliente()
    End Sub

    ''' <summary>
    ''' The name stays here and the code goes to Clientes.TextBox1, where CajaDiariaCtaCte reads it.
    ''' </summary>
    Function ElegirCliente()
        txtNombreCliente.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells("razon_soc").Value
        Clientes.TextBox1.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells("cod_client").Value
        txtImporte.Select()
    End Function

    ''' <summary>
    ''' As VentaDiaria opens CajaDiaria: the name, and the amount as the total and as cash.
    ''' </summary>
    Private Sub btnPagar_Click(sender As Object, e As EventArgs) Handles btnPagar.Click
        CajaDiariaCtaCte.lblNombre.Text = txtNombreCliente.Text
        CajaDiariaCtaCte.lblImporte.Text = txtImporte.Text
        CajaDiariaCtaCte.txtContado.Text = txtImporte.Text
        CajaDiariaCtaCte.MdiParent = Principal
        CajaDiariaCtaCte.Show()
    End Sub

    ''' <summary>
    ''' The receipt goes into Remitos.mdb beside the current-account remitos ("VentCtaCte"), tagged
    ''' "PagoCtaCte", with the total that CajaDiariaCtaCte prints.
    ''' </summary>
    Public Function GuardarReciboCtaCte()
        Try
            conexrem.Open()
            Dim sql As String = "INSERT INTO remitos (codcli,razonsoc,tipocomp,estado,nroletra,fecha,hora,total,usuario,jornada) VALUES (?,?,?,?,?,?,?,?,?,?)"
            Dim cmd As New OleDbCommand(sql, conexrem)
            cmd.Parameters.AddWithValue("@codcli", Clientes.TextBox1.Text)
            cmd.Parameters.AddWithValue("@razonsoc", txtNombreCliente.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "PagoCtaCte")
            cmd.Parameters.AddWithValue("@estado", "Emitido")
            cmd.Parameters.AddWithValue("@nroletra", txtRemito.Text)
            cmd.Parameters.AddWithValue("@fecha", txtFecha.Text)
            cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
            cmd.Parameters.AddWithValue("@total", CajaDiariaCtaCte.lblImporte.Text)
            cmd.Parameters.AddWithValue("@usuario", Usuario)
            cmd.Parameters.AddWithValue("@jornada", Jornada)
            cmd.ExecuteNonQuery()
            conexrem.Close()
        Catch ex As Exception
            conexrem.Close()
            MsgBox("NO SE PUDO GUARDAR EL RECIBO DE CTA CTE")
        End Try
    End Function

End Class
