Imports System.Data.OleDb

''' <summary>
''' A supplier picker that reports the chosen supplier's code back to whichever screen
''' dondeBuscaProveedor names.
''' </summary>
Public Class buscaProveedor

    ''' <summary>
    ''' One connection serves every search on this form, and Filtrar opens and closes it around each
    ''' fill.
    ''' </summary>
    Dim conexpro As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Proveedores.mdb;Jet OLEDB:Database Password = <password>")

    Private Sub buscaProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.CharacterCasing = CharacterCasing.Upper
        DataGridView1.DataSource = Filtrar(TextBox1.Text)
    End Sub

    Public Function Filtrar(ByVal busqueda As String) As DataTable
        conexpro.Open()
        Dim dt As New DataTable
        ' Los proveedores estan en la tabla clientes de Proveedores.mdb; la caja vacia los lista todos.
        Dim da As New OleDbDataAdapter("SELECT * FROM clientes WHERE razon_soc LIKE ?", conexpro)
        da.SelectCommand.Parameters.AddWithValue("@razon_soc", "%" & busqueda & "%")
        da.Fill(dt)
        conexpro.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Enter is acted on at KeyUp, so the filter runs once the key is released and focus then moves
    ''' to the grid.
    ''' </summary>
    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        If e.KeyCode = Keys.Enter Then
            DataGridView1.DataSource = Filtrar(TextBox1.Text)
            DataGridView1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the picker without choosing, so the caller's boxes stay as they were.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ElegirProveedor()
        End If
        If e.KeyCode = Keys.Back Then
            TextBox1.Select()
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ElegirProveedor()
    End Sub

    ''' <summary>
    ''' SELECT * returns the columns in the table's own order, so the fixed index 16 depends on how
    ''' the clientes table is laid out; a column added or removed ahead of it shifts which value is
    ''' passed.
    ''' </summary>
    Function ElegirProveedor()
        ' El codigo (celda 16, cod_client) va a la caja Codigo, y corre la misma busqueda que Enter
        ' en esa caja.
        If dondeBuscaProveedor = "CargaProvee" Then
            CargaProvee.TextBox10.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(16).Value.ToString
            CargaProvee.TextBox10_KeyDown(CargaProvee.TextBox10, New KeyEventArgs(Keys.Enter))
        End If
        ' The form closes whether or not a caller matched, so a picker opened from another screen
        ' simply closes.
        Me.Close()
        Return Nothing
    End Function

End Class
