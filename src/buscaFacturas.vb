Imports System.Data.OleDb

''' <summary>
''' Busca las facturas de Facturas.mdb por nombre; la elegida se recupera en VentaAFIP por su id,
''' la clave con que CargoFacturas la busca.
''' </summary>
Public Class buscaFacturas

    ''' <summary>
    ''' One connection serves every search on this form, and Filtrar opens and closes it around each
    ''' fill.
    ''' </summary>
    Dim conexfac As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Facturas.mdb;Jet OLEDB:Database Password=DB_PASSWORD")

    ''' <summary>
    ''' While the box is still empty the pattern is just %%, so the grid starts with every row of
    ''' remitos in Facturas.mdb.
    ''' </summary>
    Private Sub buscaFacturas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.CharacterCasing = CharacterCasing.Upper
        DataGridView1.DataSource = Filtrar(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' Rows come newest first by id, and id has to stay in the SELECT because PasarFactura reads
    ''' the chosen row's cell by that name.
    ''' </summary>
    Public Function Filtrar(ByVal busqueda As String) As DataTable
        conexfac.Open()
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter("SELECT razonsoc, cuit, tipocomp, nroletra, fecha, total, id FROM remitos WHERE razonsoc LIKE ? ORDER BY id DESC", conexfac)
        da.SelectCommand.Parameters.AddWithValue("@razonsoc", "%" & busqueda & "%")
        da.Fill(dt)
        conexfac.Close()
        Return dt
    End Function

    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        If e.KeyCode = Keys.Enter Then
            DataGridView1.DataSource = Filtrar(TextBox1.Text)
            DataGridView1.Select()
        End If
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Marking these characters handled keeps Enter and Escape out of the box's default key
    ''' handling, while KeyUp and KeyDown still act on them.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then PasarFactura()
        If e.KeyCode = Keys.Back Then TextBox1.Select()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        PasarFactura()
    End Sub

    ''' <summary>
    ''' The chosen id is written into VentaAFIP.txtRemito, and then that box's KeyDown handler is
    ''' called directly with Enter, so the factura loads as if Enter had been typed there before
    ''' this form closes.
    ''' </summary>
    Private Sub PasarFactura()
        VentaAFIP.txtRemito.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells("id").Value.ToString
        VentaAFIP.txtRemito_KeyDown(VentaAFIP.txtRemito, New KeyEventArgs(Keys.Enter))
        Me.Close()
    End Sub
End Class
