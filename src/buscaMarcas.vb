' Searches the rubros table of an Access database by partial description and shows the matches in
' a grid. The grid is filled on load and again whenever Enter is released in the search box.
' Picking a row with Enter or a double-click copies its first two cells into text boxes on the
' Marcas or Articulos form, chosen by classVariables.dondeBuscaLaboratorio, and then closes this
' form. Escape in the search box closes it without choosing.
Imports System.Data.OleDb

Public Class buscaMarcas

    Private Sub buscaMarcas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.CharacterCasing = CharacterCasing.Upper
        Me.DataGridView1.Font = New Font("Microsoft Sans Serif", 14, FontStyle.Regular)
        ' The search box is empty on load, so the pattern is just two percent signs and every row
        ' with a description is listed.
        DataGridView1.DataSource = Filtrar(TextBox1.Text)

        ' Order matters: AjustarOrdenColumnas resets the font to 10 points, replacing the 14 just
        ' set, and AjustarAnchoColumnas runs last so its width of 360 replaces the 890 set before.
        ' Both expect the result to have columns named id, descripcion and idtxt.
        AjustarOrdenColumnas()
        AjustarAnchoColumnas()
    End Sub

    ''' <summary>
    ''' One connection per form instance, opened only for the length of each Filtrar call.
    ''' </summary>
    Dim conexmar As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\fileserver.example\AB.Net\Bases\Marcas.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

    Public Function Filtrar(ByVal busqueda As String) As DataTable
        ' Open sits outside the Try, so if it throws there is nothing to close; once open, Finally
        ' closes it even when Fill fails.
        conexmar.Open()
        Try
            Dim dt As New DataTable()
            Dim da As New OleDbDataAdapter("SELECT * FROM rubros WHERE descripcion LIKE ?", conexmar)
            ' OleDb binds the ? marker by position, so the parameter name is not used. The text is
            ' wrapped in percent signs, so typing ABC matches any description containing ABC, such
            ' as XABCY.
            da.SelectCommand.Parameters.AddWithValue("@descripcion", "%" & Me.TextBox1.Text & "%")
            da.Fill(dt)
            Return dt
        Finally
            conexmar.Close()
        End Try
    End Function

    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                Me.DataGridView1.DataSource = Filtrar(Me.TextBox1.Text)

                ' Moving focus to the grid lets the next Enter pick a row.
                DataGridView1.Select()
        End Select
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' CurrentCellAddress.Y is -1 when there is no current cell, for example after a search
        ' with no matches, so Enter then does nothing.
        If e.KeyCode = Keys.Enter AndAlso DataGridView1.CurrentCellAddress.Y >= 0 Then

            If classVariables.dondeBuscaLaboratorio = "Laboratorios" Then
                ' Cell 1 goes to the first text box and cell 0 to the second. If the flag matches
                ' neither value, nothing is copied but the form still closes.
                Marcas.TextBox1.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(1).Value
                Marcas.TextBox2.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(0).Value
                Marcas.TextBox1.Select()
                Marcas.TextBox1.SelectAll()
            End If

            If classVariables.dondeBuscaLaboratorio = "Articulos" Then
                Articulos.TextBox7.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(1).Value
                Articulos.TextBox8.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(0).Value
                Articulos.TextBox7.Select()
                Articulos.TextBox7.SelectAll()
            End If


            Me.Close()
        End If
        ' Backspace sends focus back to the search box to refine the text.
        If e.KeyCode = Keys.Back Then
            TextBox1.Select()
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick


        ' Same copy and close as Enter in the grid, using the row of the current cell.
        If classVariables.dondeBuscaLaboratorio = "Laboratorios" Then
            Marcas.TextBox1.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(1).Value
            Marcas.TextBox2.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(0).Value
            Marcas.TextBox1.Select()
            Marcas.TextBox1.SelectAll()
        End If


            If classVariables.dondeBuscaLaboratorio = "Articulos" Then
                Articulos.TextBox7.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(1).Value
                Articulos.TextBox8.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(0).Value
                Articulos.TextBox7.Select()
                Articulos.TextBox7.SelectAll()
            End If

            Me.Close()
    End Sub

    Private Sub AjustarOrdenColumnas()
        With DataGridView1
            'cambio el estilo y tamaño de fuente del grid para que muestre mas datos
            .Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            'oculto la columna id
            .Columns("id").Visible = False
            .Columns("descripcion").Width = 890
            .Columns("descripcion").Width = 890
        End With
    End Sub

    Public Function AjustarAnchoColumnas()

        With DataGridView1
            .Columns("descripcion").Width = 360
            .Columns("idtxt").Width = 150
        End With

    End Function

    ''' <summary>
    ''' Labels headers by position, so the grid must have at least 21 columns for indexes 0 to 20.
    ''' </summary>
    Public Function PonerNombreColumnas()
        DataGridView1.Columns(0).HeaderText = "Descripcion"
        DataGridView1.Columns(7).HeaderText = "Fecha Act"
        DataGridView1.Columns(13).HeaderText = "P. Lista"
        DataGridView1.Columns(16).HeaderText = "Contado"
        DataGridView1.Columns(18).HeaderText = "Stock"
        DataGridView1.Columns(20).HeaderText = "Codigo"
    End Function

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress

        ' Enter and Escape are acted on in KeyUp and KeyDown; marking their characters handled
        ' keeps the box from processing them as typed input.
        If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True

        End If
    End Sub
End Class
