Imports System.Data.OleDb

''' <summary>
''' Busca los comprobantes de `varios` por razón social; el elegido pasa su número a FormularioVarios.TextBox8,
''' que lo carga como con Enter.
''' </summary>
Public Class buscaFormularioVarios

    ''' <summary>
    ''' Filtrar opens and closes this connection around each search of the varios table.
    ''' </summary>
    Dim conexvar As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Varios.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")

    Private Sub buscaFormularioVarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.CharacterCasing = CharacterCasing.Upper
        DataGridView1.DataSource = Filtrar(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' The aliases are part of the contract, because Elegir finds the number through the cell named
    ''' Numero. Renaming nro_let's alias breaks the choice. Rows are listed newest date first.
    ''' </summary>
    Public Function Filtrar(ByVal busqueda As String) As DataTable
        conexvar.Open()
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter("SELECT razonsoc AS [Razon Social], nro_let AS Numero, fecha, total, tipocomp, estado FROM varios WHERE razonsoc LIKE ? ORDER BY fecha DESC", conexvar)
        da.SelectCommand.Parameters.AddWithValue("@razonsoc", "%" & busqueda & "%")
        da.Fill(dt)
        conexvar.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Searching and closing both go through KeyDown here: Enter refills the grid and moves focus
    ''' to it, and Escape closes the form.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                DataGridView1.DataSource = Filtrar(TextBox1.Text)
                DataGridView1.Select()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Elegir()
        End If
        ' Backspace vuelve a la caja de búsqueda.
        If e.KeyCode = Keys.Back Then
            TextBox1.Select()
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Elegir()
    End Sub

    ''' <summary>
    ''' The number is passed on only when dondeBuscaCliente is "Varios", the value the opening
    ''' screen sets; in any other case the form just closes. When it is passed, TextBox8's KeyDown
    ''' handler runs with a synthetic Enter to load the comprobante, and the text is left selected
    ''' so a new number typed there replaces it.
    ''' </summary>
    Function Elegir()
        If dondeBuscaCliente = "Varios" Then
            FormularioVarios.TextBox8.Text = DataGridView1.CurrentRow.Cells("Numero").Value.ToString
            FormularioVarios.TextBox8_KeyDown(FormularioVarios.TextBox8, New KeyEventArgs(Keys.Enter))
            FormularioVarios.TextBox8.Select()
            FormularioVarios.TextBox8.SelectAll()
        End If
        Me.Close()
        Return Nothing
    End Function

End Class
