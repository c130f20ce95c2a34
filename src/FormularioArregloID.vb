' Lists records from the varios table in a grid and renumbers them: on load it fills the grid with
' rows whose razonsoc matches the text in txtVacio, sorts them by id (highest first) and hides the
' detail columns. When Button7 is pressed, ActualizarID writes each row's id, zero-padded to eight
' digits, into the letras and nro_let fields, then the form closes. Both the query and the update
' go through the single conexvar connection field, which every method opens and closes around its
' own work.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Class FormularioArregloID
    ''' <summary>
    ''' Shared by CargoVarios and ActualizarID; each opens it and closes it again, so it is never
    ''' left open between calls.
    ''' </summary>
    Dim conexvar As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Varios.mdb;" & _
       "Jet OLEDB:Database Password=PASSWORD_PLACEHOLDER")

    Private Sub FormularioArregloID_Load(sender As Object, e As EventArgs) Handles Me.Load

        DataGridView1.DataSource = CargoVarios(txtVacio.Text)
        ' The grid's columns come from SELECT *, so "id" must be a field of varios for this sort
        ' to find its column.
        DataGridView1.Sort(DataGridView1.Columns("id"), ListSortDirection.Descending)

        OcultarColumnasDataGridView1()
        ArregloAnchoColumnasDataGridView1()

    End Sub

    ''' <summary>
    ''' The LIKE pattern is built from txtVacio's text with % on both sides. If that text is empty,
    ''' the pattern is "%%", which matches every row whose razonsoc is not null.
    ''' </summary>
    Function CargoVarios(ByVal busqueda As String) As DataTable
        conexvar.Open()
        Try
            Dim tabla As New DataTable
            Dim sql As String = "SELECT * FROM varios WHERE razonsoc LIKE ?"
            Dim da As New OleDbDataAdapter(sql, conexvar)
            ' OleDb binds parameters by position, so this value fills the single ? and its name is
            ' not matched against the SQL.
            da.SelectCommand.Parameters.AddWithValue("@razonsoc", "%" + txtVacio.Text + "%")
            da.Fill(tabla)
            Return tabla
        Finally
            conexvar.Close()
        End Try
    End Function

    ''' <summary>
    ''' Every name here must be a field returned by SELECT * from varios, because the grid builds
    ''' its columns from that result.
    ''' </summary>
    Private Sub OcultarColumnasDataGridView1()

        With DataGridView1

            .Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            .Columns.Item("neto").Visible = False
            .Columns.Item("iva").Visible = False
            .Columns.Item("tributos").Visible = False
            .Columns.Item("cuit").Visible = False
            .Columns.Item("domicilio").Visible = False
            .Columns.Item("provincia").Visible = False
            .Columns.Item("articulo0").Visible = False
            .Columns.Item("descripcion0").Visible = False
            .Columns.Item("cantidad0").Visible = False
            .Columns.Item("unitario0").Visible = False
            .Columns.Item("total0").Visible = False
            .Columns.Item("articulo1").Visible = False
            .Columns.Item("descripcion1").Visible = False
            .Columns.Item("cantidad1").Visible = False
            .Columns.Item("unitario1").Visible = False
            .Columns.Item("total1").Visible = False
            .Columns.Item("articulo2").Visible = False
            .Columns.Item("descripcion2").Visible = False
            .Columns.Item("cantidad2").Visible = False
            .Columns.Item("unitario2").Visible = False
            .Columns.Item("total2").Visible = False
            .Columns.Item("articulo3").Visible = False
            .Columns.Item("descripcion3").Visible = False
            .Columns.Item("cantidad3").Visible = False
            .Columns.Item("unitario3").Visible = False
            .Columns.Item("total3").Visible = False
            .Columns.Item("articulo4").Visible = False
            .Columns.Item("descripcion4").Visible = False
            .Columns.Item("cantidad4").Visible = False
            .Columns.Item("unitario4").Visible = False
            .Columns.Item("total4").Visible = False
            .Columns.Item("articulo5").Visible = False
            .Columns.Item("descripcion5").Visible = False
            .Columns.Item("cantidad5").Visible = False
            .Columns.Item("unitario5").Visible = False
            .Columns.Item("total5").Visible = False
            .Columns.Item("articulo6").Visible = False
            .Columns.Item("descripcion6").Visible = False
            .Columns.Item("cantidad6").Visible = False
            .Columns.Item("unitario6").Visible = False
            .Columns.Item("total6").Visible = False
            .Columns.Item("articulo7").Visible = False
            .Columns.Item("descripcion7").Visible = False
            .Columns.Item("cantidad7").Visible = False
            .Columns.Item("unitario7").Visible = False
            .Columns.Item("total7").Visible = False
            .Columns.Item("articulo8").Visible = False
            .Columns.Item("descripcion8").Visible = False
            .Columns.Item("cantidad8").Visible = False
            .Columns.Item("unitario8").Visible = False
            .Columns.Item("total8").Visible = False
            .Columns.Item("articulo9").Visible = False
            .Columns.Item("descripcion9").Visible = False
            .Columns.Item("cantidad9").Visible = False
            .Columns.Item("unitario9").Visible = False
            .Columns.Item("total9").Visible = False
            .Columns.Item("codigobarra").Visible = False
            .Columns.Item("tipoiva").Visible = False
            .Columns.Item("ciudad").Visible = False
            .Columns.Item("mes").Visible = False
            .Columns.Item("letras").Visible = False
            .Columns.Item("observa").Visible = False
            .Columns.Item("codcli").Visible = False
            .Columns.Item("fechap").Visible = False
            .Columns.Item("horap").Visible = False
            .Columns.Item("cuocuotas").Visible = False
            .Columns.Item("cuoimporte").Visible = False


        End With

    End Sub

    Private Sub ArregloAnchoColumnasDataGridView1()

        With DataGridView1
            .Columns.Item("razonsoc").Width = 150

        End With

    End Sub

    ''' <summary>
    ''' No transaction wraps the loop, so if a row fails, the rows before it stay updated and the
    ''' loop stops at that row.
    ''' </summary>
    Function ActualizarID()

        Try

            'RECORRO TODAS LAS FILAS DEL DGV
            For fila As Integer = 0 To DataGridView1.Rows.Count - 1
                ' The connection is opened and closed once per row, not once for the whole loop.
                conexvar.Open()
                Dim sql As String
                sql = "UPDATE varios set letras=@letras,nro_let=@nro_let WHERE id=@id"
                Dim co As New OleDbCommand(sql, conexvar)
                ' The id passes through txtVacio only to be padded. After the loop, that box holds
                ' the id of the last row processed.
                txtVacio.Text = DataGridView1.Rows(fila).Cells("id").Value
                ' Example: id 42 becomes "00000042". An id with eight or more digits is left as it
                ' is.
                DataGridView1.Rows(fila).Cells("nro_let").Value = txtVacio.Text.PadLeft(8, "0")
                ' The three values must be added in the same order as @letras, @nro_let and @id in
                ' the SQL, because OleDb ignores the names. letras and nro_let both receive the
                ' same padded text.
                co.Parameters.AddWithValue("@letras", DataGridView1.Rows(fila).Cells("nro_let").Value)
                co.Parameters.AddWithValue("@nro_let", DataGridView1.Rows(fila).Cells("nro_let").Value)
                co.Parameters.AddWithValue("@id", DataGridView1.Rows(fila).Cells("id").Value)

                Dim rs As Integer = co.ExecuteScalar()

                conexvar.Close()
            Next
            'FINAL RECORRO TODAS LAS FILAS DEL DGV
        Catch ex As Exception
            ' This close also runs when the failure happened after Open, so the shared connection
            ' is not left open for the next use.
            conexvar.Close()
            MsgBox("NO SE PUDO TERMINAR EL PROCESO DE INDEXACION")
        End Try


    End Function

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ActualizarID()
        ' The form closes even when ActualizarID has only shown its failure message.
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
