Imports System.Data.OleDb

''' <summary>
''' Lists the articles whose description contains the typed text and hands the chosen code to the
''' screen that opened the search.
''' </summary>
Public Class buscaArticulo

    ''' <summary>
    ''' Opened and closed inside each Filtrar call, not kept open between searches.
    ''' </summary>
    Dim conexart As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

    Private Sub buscaArticulo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.CharacterCasing = CharacterCasing.Upper
        ' TextBox1 starts empty, so the pattern is '%%' and the grid first lists every article.
        DataGridView1.DataSource = Filtrar(TextBox1.Text)
        ' Renaming the headers needs the columns that binding the DataTable just generated, so
        ' this must follow the DataSource assignment.
        PonerNombreColumnas()
        DataGridView1.Columns(0).Width = 300
    End Sub

    Public Function Filtrar(ByVal busqueda As String) As DataTable
        conexart.Open()
        Dim dt As New DataTable
        ' OleDb binds ? by position, so the name given to AddWithValue is ignored. Typing TORN
        ' searches for '%TORN%', which matches a description containing it anywhere.
        Dim da As New OleDbDataAdapter("SELECT * FROM articulos WHERE descripcion LIKE ?", conexart)
        da.SelectCommand.Parameters.AddWithValue("@descripcion", "%" & busqueda & "%")
        da.Fill(dt)
        conexart.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Headers are set by column position in SELECT *, so the grid needs at least 21 columns, and
    ''' any change in the table's column order mislabels them.
    ''' </summary>
    Public Function PonerNombreColumnas()
        DataGridView1.Columns(0).HeaderText = "Descripcion"
        DataGridView1.Columns(7).HeaderText = "Fecha Act"
        DataGridView1.Columns(13).HeaderText = "P. Lista"
        DataGridView1.Columns(16).HeaderText = "Contado"
        DataGridView1.Columns(18).HeaderText = "Stock"
        DataGridView1.Columns(20).HeaderText = "Codigo"
    End Function

    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        If e.KeyCode = Keys.Enter Then
            DataGridView1.DataSource = Filtrar(TextBox1.Text)
            ' Focus moves to the grid so the arrow keys and Enter choose a row at once.
            DataGridView1.Select()
        End If
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Marking Enter and Escape handled keeps the TextBox from beeping on them; the actions
        ' themselves run in KeyUp and KeyDown.
        If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then PasarArticulo()
        ' Backspace returns to the search box to change the text.
        If e.KeyCode = Keys.Back Then TextBox1.Select()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        PasarArticulo()
    End Sub

    ''' <summary>
    ''' Escribe el articulo elegido en la pantalla que abrio la busqueda (dondeBuscaArticulo) y
    ''' cierra. La celda 21 es cod_art, por posicion en SELECT * de articulos; despues corre la
    ''' misma busqueda que Enter en el codigo de esa pantalla.
    ''' </summary>
    Private Sub PasarArticulo()
        Dim fila As Integer = DataGridView1.CurrentCellAddress.Y

        If dondeBuscaArticulo = "Etiquetas" Then
            Etiquetas.TextBox1.Text = DataGridView1.Rows(fila).Cells(21).Value.ToString
            ' Sends a made-up Enter to that screen's own KeyDown handler, so its article lookup
            ' runs as if the user had typed the code.
            Etiquetas.TextBox1_KeyDown(Etiquetas.TextBox1, New KeyEventArgs(Keys.Enter))
        End If

        If dondeBuscaArticulo = "VentaAFIP" Then
            VentaAFIP.TextBox18.Text = DataGridView1.Rows(fila).Cells(21).Value.ToString
            VentaAFIP.TextBox18_KeyDown(VentaAFIP.TextBox18, New KeyEventArgs(Keys.Enter))
        End If

        If dondeBuscaArticulo = "CargaProvee" Then
            CargaProvee.TextBox18.Text = DataGridView1.Rows(fila).Cells(21).Value.ToString
            CargaProvee.TextBox18_KeyDown(CargaProvee.TextBox18, New KeyEventArgs(Keys.Enter))
        End If

        If dondeBuscaArticulo = "VentaDiaria" Then
            VentaDiaria.TextBox18.Text = DataGridView1.Rows(fila).Cells(21).Value.ToString
            VentaDiaria.TextBox18_KeyDown(VentaDiaria.TextBox18, New KeyEventArgs(Keys.Enter))
        End If

        Me.Close()
    End Sub
End Class
