' Lists rows of the remitos table whose razonsoc contains the typed text, in a form shown as an
' MDI child of Principal. On load and on Enter in the search box, the grid is refilled through
' Filtrar and sorted by fecha, newest first. Load also hides, sizes and relabels columns once.
' Picking a row with Enter or a double-click copies that row's cell 12 into VentaDiaria.txtRemito,
' selects the text there and closes this form.
Imports System.Windows.Forms
Imports System.Data.OleDb

Public Class buscaRemito

    ''' <summary>
    ''' Every Filtrar call shares this one connection, opening it and then closing it in Finally, so
    ''' calls must not overlap on it.
    ''' </summary>
    Dim conexrem As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\SERVIDOR\AB.Net\Bases\Remitos.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")

    Private Sub buscaRemito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = Principal
        TextBox1.CharacterCasing = CharacterCasing.Upper
        DataGridView1.DataSource = Filtrar(TextBox1.Text)
        ' Sorting and the layout methods below look up columns by name, so the query must return
        ' each named column or these lines throw.
        DataGridView1.Sort(DataGridView1.Columns("fecha"), System.ComponentModel.ListSortDirection.Descending)
        AjustarOrdenColumnas()
        AjustarAnchoColumnas()
        PonerNombreColumnas()
    End Sub

    Public Function Filtrar(ByVal busqueda As String) As DataTable
        ' Open sits outside the Try, so a failed open skips the Finally; once the connection is
        ' open, Close runs even if Fill throws.
        conexrem.Open()
        Try
            Dim dt As New DataTable
            Dim da As New OleDbDataAdapter("SELECT * FROM remitos WHERE razonsoc LIKE ?", conexrem)
            ' OleDb binds the ? placeholder by position, not by this name. The % on both sides
            ' makes LIKE match anywhere: ACME matches any razonsoc containing ACME, and an empty
            ' box gives %%, matching every non-null razonsoc.
            da.SelectCommand.Parameters.AddWithValue("@razonsoc", "%" & TextBox1.Text & "%")
            da.Fill(dt)
            Return dt
        Finally
            conexrem.Close()
        End Try
    End Function

    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DataGridView1.DataSource = Filtrar(TextBox1.Text)
                DataGridView1.Sort(DataGridView1.Columns("fecha"), System.ComponentModel.ListSortDirection.Descending)
                ' Focus moves to the grid so a row can be picked by keyboard at once.
                DataGridView1.Select()
        End Select

    End Sub
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close() : Exit Sub
        End Select
    End Sub
    Function PintarStock()
        Dim rowx As DataGridViewRow
        For Each rowx In DataGridView1.Rows
            If rowx.Cells("stock").Value > 0 Then
                rowx.DefaultCellStyle.ForeColor = Color.Magenta
            End If
        Next
    End Function

    Function AjustarAnchoColumnas()
        With DataGridView1
            .Columns("razonsoc").Width = 210
            .Columns("cuit").Width = 110
            .Columns("operacion").Width = 100
            .Columns("nroletra").Width = 80
            .Columns("fecha").Width = 100
            .Columns("total").Width = 100
        End With
    End Function

    Private Sub AjustarOrdenColumnas()
        With DataGridView1
            .Font = New Drawing.Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            .Columns("codcli").Visible = False
            .Columns("tipoiva").Visible = False
            .Columns("domicilio").Visible = False
            .Columns("cuidad").Visible = False
            .Columns("provincia").Visible = False
            .Columns("tipocomp").Visible = False
            .Columns("estado").Visible = False
            .Columns("factref").Visible = False
            .Columns("mes").Visible = False
            .Columns("dolar").Visible = False
        End With
    End Sub

    Function PonerNombreColumnas()
        With DataGridView1
            .Columns("razonsoc").HeaderText = "Razon Social"
            .Columns("cuit").HeaderText = "Cuit"
            .Columns("operacion").HeaderText = "Moneda"
            .Columns("nroletra").HeaderText = "Numero"
            .Columns("fecha").HeaderText = "Fecha"
            .Columns("total").HeaderText = "Total"

        End With
    End Function

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' CurrentCellAddress.Y is -1 when no cell is current, which this check excludes before
        ' indexing Rows.
        If e.KeyCode = Keys.Enter AndAlso DataGridView1.CurrentCellAddress.Y >= 0 Then
            VentaDiaria.txtRemito.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(12).Value
            VentaDiaria.txtRemito.Select()
            VentaDiaria.txtRemito.SelectAll()
            Me.Close()
        End If
        ' Backspace returns focus to the search box.
        If e.KeyCode = Keys.Back Then
            TextBox1.Select()
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Same hand-off to VentaDiaria as Enter in the grid.
        VentaDiaria.txtRemito.Text = DataGridView1.Rows(DataGridView1.CurrentCellAddress.Y).Cells(12).Value
        VentaDiaria.txtRemito.Select()
        VentaDiaria.txtRemito.SelectAll()
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' KeyUp and KeyDown act on Enter and Escape; marking the KeyPress handled stops the
        ' TextBox from processing those characters further.
        If e.KeyChar = ChrW(Keys.Enter) Or e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True
    End Sub

End Class
