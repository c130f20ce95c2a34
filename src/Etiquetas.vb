' Builds a label list from a product table: a product is looked up by its code or barcode in a
' grid loaded from the product database, its code, description and barcode are copied into three
' text boxes, and after confirmation they are inserted as a row of the separate label database.
' DataGridView1 holds the products and is searched row by row; DataGridView2 shows the label table
' and is reloaded after each insert or deletion. Each database routine opens its form-level
' connection, runs one command and closes it again. The grid layout helpers address columns by
' name, so they can only run once DataGridView2 has its data source.
Imports System.Windows
Imports System.Data.OleDb


Public Class Etiquetas
    Dim conexart As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=\\Servidor\AB.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim conexeti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=\\Servidor\AB.Net\Bases\Etiquetas.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
    Dim ArticuloNuevo As Boolean

    ''' <summary>
    ''' Down and Up arrows move focus to the next or previous control by sending Tab or Shift+Tab,
    ''' so entry can move through the fields with the arrow keys.
    ''' </summary>
    Private Sub Etiquetas_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Down
                e.Handled = True
                SendKeys.Send("{TAB}")
            Case Keys.Up
                e.Handled = True
                SendKeys.Send("+{TAB}")
        End Select
    End Sub

    Private Sub Etiquetas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
 
        ' Typed descriptions are turned to upper case as they are entered, so they are inserted in
        ' upper case.
        TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ' Centres the form horizontally on Principal, 2 pixels from the top; e.g. widths 1000 and
        ' 600 give x = 200, and an odd difference such as 201 / 2 = 100.5 is rounded to the even
        ' value 100.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 2)

        DataGridView1.DataSource = CargoArticulos(txtVacio.Text)
        DataGridView2.DataSource = CargoEtiquetas(txtVacio.Text)
        ' The column helpers look up columns by name, so they must follow the data source
        ' assignment and need the label table to have those columns.
        Call AjustarAnchoColumnas()
        Call AjustarOrdenColumnas()
        Call PonerNombreColumnas()

    End Sub

    ''' <summary>
    ''' The LIKE pattern comes from txtVacio.Text wrapped in % wildcards, so "ABC" becomes "%ABC%"
    ''' and matches any description containing ABC; the busqueda argument is not used in the query.
    ''' </summary>
    Function CargoArticulos(ByVal busqueda As String) As DataTable
        conexart.Open()
        Dim dt As New DataTable
        ' OleDb parameters are positional, so the single ? is filled by the one parameter added
        ' below, whatever its name.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM articulos WHERE descripcion LIKE ?", conexart)
        da.SelectCommand.Parameters.AddWithValue("@descripcion", "%" & txtVacio.Text & "%")
        da.Fill(dt)
        conexart.Close()
        Return dt
    End Function

    Function CargoEtiquetas(ByVal busqueda As String) As DataTable
        conexeti.Open()
        Dim dt As New DataTable
        ' Same query as CargoArticulos, but run against the label database over conexeti.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM articulos WHERE descripcion LIKE ?", conexeti)
        da.SelectCommand.Parameters.AddWithValue("@descripcion", "%" & txtVacio.Text & "%")
        da.Fill(dt)
        conexeti.Close()
        Return dt
    End Function

    Function Blanquear()
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox9.Text = ""
    End Function

    Function AjustarAnchoColumnas()
        With Me.DataGridView2
            .Columns("descripcion").Width = 250
            .Columns("codbarra").Width = 100
            .Columns("cod_art").Width = 100
        End With
    End Function

    Private Sub AjustarOrdenColumnas()
        With DataGridView2
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            ' Hides every listed column, leaving descripcion, codbarra and cod_art plus any
            ' unlisted column visible.
            .Columns("desrubro").Visible = False
            .Columns("codrubro").Visible = False
            .Columns("codprov").Visible = False
            .Columns("desprov").Visible = False
            .Columns("fechaact").Visible = False
            .Columns("pack").Visible = False
            .Columns("unidad").Visible = False
            .Columns("costo").Visible = False
            .Columns("flete").Visible = False
            .Columns("otros").Visible = False
            .Columns("va1").Visible = False
            .Columns("iva1").Visible = False
            .Columns("neto1").Visible = False
            .Columns("va2").Visible = False
            .Columns("iva2").Visible = False
            .Columns("neto2").Visible = False
            .Columns("stockxneto").Visible = False
            .Columns("stock").Visible = False
            .Columns("codigo").Visible = False
        End With
    End Sub

    Function PonerNombreColumnas()
        With Me.DataGridView2
            .Columns("descripcion").HeaderText = "Descripcion"
            .Columns("codbarra").HeaderText = "Cod Barr"
            .Columns("cod_art").HeaderText = "Codigo"
        End With
    End Function

    Friend Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown

        If e.KeyCode = Keys.Escape Then
            ' Sets the shared dondeBuscaArticulo value to "Etiquetas" before opening the search
            ' form.
            dondeBuscaArticulo = "Etiquetas"
            buscaArticulo.Show()
        End If

        If e.KeyCode = Keys.Enter Then
            ' Zero-pads the typed code to five characters, so "42" becomes "00042" before it is
            ' compared as text with column 21 of the product grid.
            TextBox1.Text = TextBox1.Text.PadLeft(5, "0")
            ' Linear scan in which the first matching row wins; if nothing matches, the fields
            ' keep their current contents.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Rows(i).Cells(21).Value.ToString = TextBox1.Text Then
                    DataGridView1.CurrentCell = DataGridView1(21, i)
                    CargoTextBoxs(i)
                    ArticuloNuevo = False
                    ' Moves focus to the description with its text selected, so it can be reviewed
                    ' or overwritten.
                    TextBox2.Select()
                    TextBox2.SelectAll()
                    Exit For
                End If
            Next
        End If
    End Sub

    Friend Sub TextBox9_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox9.KeyDown

        If e.KeyCode = Keys.Escape Then
            dondeBuscaArticulo = "Etiquetas"
            buscaArticulo.Show()
        End If

        If e.KeyCode = Keys.Enter Then
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Matches the barcode exactly against column 17, the same column CargoTextBoxs
                ' copies into TextBox9.
                If DataGridView1.Rows(i).Cells(17).Value.ToString = TextBox9.Text Then
                    DataGridView1.CurrentCell = DataGridView1(17, i)
                    CargoTextBoxs(i)
                    ' Also copies the product code from column 21, so all three fields are filled
                    ' for AgregarEtiqueta.
                    TextBox1.Text = DataGridView1.Rows(i).Cells(21).Value.ToString
                    ArticuloNuevo = False
                    ' Focus stays on the barcode box with its text selected, ready for the next
                    ' barcode.
                    TextBox9.Select()
                    TextBox9.SelectAll()
                    Exit For

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies the description from column 0 and the barcode from column 17 of row i into TextBox2
    ''' and TextBox9.
    ''' </summary>
    Function CargoTextBoxs(ByVal i) As Object
        TextBox2.Text = DataGridView1.Rows(i).Cells(0).Value.ToString
        TextBox9.Text = DataGridView1.Rows(i).Cells(17).Value.ToString

    End Function

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        conexart.Close()
        Me.Close()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        dondeBuscaArticulo = "Etiquetas"
        With buscaArticulo
            .MdiParent = Principal
            .Show()
        End With

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Lets only digits and control keys such as Backspace through; KeyDown runs before
        ' KeyPress, so Enter still reaches TextBox1_KeyDown even though its character is
        ' suppressed here.
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
    End Sub

    Private Sub TextBox1_Enter(sender As Object, e As EventArgs) Handles TextBox1.Enter
        TextBox1.BackColor = Color.Orange
    End Sub

    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        TextBox1.BackColor = Color.White
    End Sub

    Private Sub TextBox2_Enter(sender As Object, e As EventArgs) Handles TextBox2.Enter
        TextBox2.BackColor = Color.Orange
    End Sub

    Private Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        TextBox2.BackColor = Color.White
    End Sub

    Private Sub TextBox9_Enter(sender As Object, e As EventArgs) Handles TextBox9.Enter
        TextBox9.BackColor = Color.Orange
    End Sub

    Private Sub TextBox9_Leave(sender As Object, e As EventArgs) Handles TextBox9.Leave
        TextBox9.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Open is outside the Try, so the Finally only runs, and closes the connection, once the
    ''' connection is open; an insert error still propagates to the caller.
    ''' </summary>
    Function AgregarEtiqueta() As Object
        conexeti.Open()
        Try
            Dim SQL As String
            ' Jet treats these @ names as positional placeholders, so the order of the
            ' AddWithValue calls below must match the column list.
            SQL = "insert into articulos (cod_art,descripcion,codbarra) values (@cod_art,@descripcion,@codbarra)"
            Dim cmd As New OleDb.OleDbCommand(SQL, conexeti)
            cmd.Parameters.AddWithValue("@cod_art", TextBox1.Text)
            cmd.Parameters.AddWithValue("@descripcion", TextBox2.Text)
            cmd.Parameters.AddWithValue("@codbarra", TextBox9.Text)
            cmd.ExecuteNonQuery()
        Finally
            conexeti.Close()
        End Try
    End Function

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim rta As MsgBoxResult
        ' DefaultButton2 makes No the default answer, so pressing Enter does not delete anything.
        rta = MsgBox("¿Esta seguro de Eliminar las Etiquetas?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Eliminar Etiquetas")

        If rta = MsgBoxResult.Yes Then
            conexeti.Open()
            Dim SQL As String
            ' Removes every row from the label table, with no WHERE clause.
            SQL = "delete from articulos"
            Dim cmd As New OleDb.OleDbCommand(SQL, conexeti)
            cmd.ExecuteNonQuery()
            conexeti.Close()
            Blanquear()
            TextBox1.Select()
            ' Both grids are reloaded; DataGridView2 then shows the emptied label table.
            DataGridView1.DataSource = CargoArticulos(txtVacio.Text)
            DataGridView2.DataSource = CargoEtiquetas(txtVacio.Text)
            Exit Sub
        End If
        Exit Sub

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Dim rta As MsgBoxResult
        rta = MsgBox("Esta seguro de Agregar la Etiqueta: " & TextBox2.Text, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Agregar Etiqueta")

        If rta = MsgBoxResult.Yes Then

            AgregarEtiqueta()
            Blanquear()
            ' Only the label grid is reloaded, because the insert changes only the label database.
            DataGridView2.DataSource = CargoEtiquetas(txtVacio.Text)
            Exit Sub

        End If

        Exit Sub


    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
       
        ' Show does not block, so the waiting form is shown only while formEtiquetas is being made
        ' an MDI child of Principal and shown, and is closed right after.
        esperePlis.Show()
        With formEtiquetas
            .MdiParent = Principal
            .Show()
        End With
        esperePlis.Close()

    End Sub
End Class
