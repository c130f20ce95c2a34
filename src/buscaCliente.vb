Imports System.Data.OleDb

''' <summary>
''' Busca un cliente de Clientes.mdb por parte del nombre y lo pasa a la pantalla que abrio la
''' busqueda (dondeBuscaCliente).
''' </summary>
Public Class buscaCliente

    ''' <summary>
    ''' Customer database connection, open only while Filtrar runs.
    ''' </summary>
    Dim conexcli As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Clientes.mdb;Jet OLEDB:Database Password=DB_PASSWORD")

    Private Sub buscaCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.CharacterCasing = CharacterCasing.Upper
        ' The box starts empty, so '%%' matches and every customer is listed at first.
        DataGridView1.DataSource = Filtrar(TextBox1.Text)
    End Sub

    Public Function Filtrar(ByVal busqueda As String) As DataTable
        conexcli.Open()
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter("SELECT * FROM clientes WHERE razon_soc LIKE ?", conexcli)
        ' The ? is bound by position and the name is ignored. Typing SUR makes '%SUR%', which
        ' matches that text anywhere in razon_soc.
        da.SelectCommand.Parameters.AddWithValue("@razon_soc", "%" & busqueda & "%")
        da.Fill(dt)
        conexcli.Close()
        Return dt
    End Function

    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        If e.KeyCode = Keys.Enter Then
            DataGridView1.DataSource = Filtrar(TextBox1.Text)
            ' Moves focus to the grid so the user can pick a row with the arrows and Enter.
            DataGridView1.Select()
        End If
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Handling these characters stops the TextBox beep; Escape itself is acted on in KeyDown
        ' and Enter in KeyUp.
        If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then PasarCliente()
        ' Backspace in the grid goes back to refine the name.
        If e.KeyCode = Keys.Back Then TextBox1.Select()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        PasarCliente()
    End Sub

    ''' <summary>
    ''' La celda 16 es cod_client, por posicion en SELECT * de clientes; despues corre la misma
    ''' busqueda que Enter en el codigo de cliente de esa pantalla.
    ''' </summary>
    Private Sub PasarCliente()
        Dim fila As Integer = DataGridView1.CurrentCellAddress.Y

        If dondeBuscaCliente = "VentaDiaria" Then
            ' TextBox10 is the customer code box on VentaDiaria, and VentaAFIP below uses the same
            ' box name.
            VentaDiaria.TextBox10.Text = DataGridView1.Rows(fila).Cells(16).Value.ToString
            ' A synthetic Enter to that screen's handler runs its own customer lookup on the code
            ' just written.
            VentaDiaria.TextBox10_KeyDown(VentaDiaria.TextBox10, New KeyEventArgs(Keys.Enter))
        End If

        If dondeBuscaCliente = "VentaAFIP" Then
            VentaAFIP.TextBox10.Text = DataGridView1.Rows(fila).Cells(16).Value.ToString
            VentaAFIP.TextBox10_KeyDown(VentaAFIP.TextBox10, New KeyEventArgs(Keys.Enter))
        End If

        ' Closes even when dondeBuscaCliente matches neither screen, in which case nothing is
        ' passed.
        Me.Close()
    End Sub
End Class
