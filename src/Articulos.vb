Imports System.Data.OleDb

Public Class Articulos

    Dim conexart As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=DB_PASSWORD")

    ''' <summary>
    ''' Shows the article whose code is in TextBox1 (padded to 5, as cod_art): its description in
    ''' TextBox2 and its barcode in TextBox9. With no match the boxes stay as they were.
    ''' </summary>
    Public Function BuscarArticulo()
        CompletarCeros()
        conexart.Open()
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter("SELECT * FROM articulos WHERE cod_art = ?", conexart)
        da.SelectCommand.Parameters.AddWithValue("@cod_art", TextBox1.Text)
        da.Fill(dt)
        conexart.Close()
        If dt.Rows.Count <> 0 Then
            TextBox2.Text = dt.Rows(0)("descripcion").ToString
            TextBox9.Text = dt.Rows(0)("codbarra").ToString
        End If
    End Function

    ''' <summary>
    ''' The code of a new article: MAX(codigo) + 1 into TextBox1.
    ''' </summary>
    Public Function SacarCodigoArticuloNuevo()
        conexart.Open()
        Dim cmd As New OleDbCommand("SELECT MAX(codigo) FROM articulos", conexart)
        TextBox1.Text = Val(cmd.ExecuteScalar().ToString) + 1
        conexart.Close()
    End Function

    Public Function CompletarCeros()
        TextBox1.Text = TextBox1.Text.PadLeft(5, "0")
    End Function

End Class
