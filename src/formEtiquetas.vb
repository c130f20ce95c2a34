Imports System.Data.OleDb

Public Class formEtiquetas

    Dim conexeti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=\\Servidor\AB.Net\Bases\Etiquetas.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

    Private Sub FormEtiquetas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Las etiquetas en cola, que el informe lee como "DataSet1".
        conexeti.Open()
        Dim dt As New DataTable
        ' Every row of articulos in Etiquetas.mdb is read, since the whole table is the print
        ' queue.
        Dim da As New OleDbDataAdapter("SELECT descripcion, codbarra, cod_art FROM articulos", conexeti)
        da.Fill(dt)
        conexeti.Close()
        ' The binding source gets its rows before RefreshReport, so the report renders with data.
        Me.EtiquetasBindingSource.DataSource = dt

        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()
        ' The form is centred on Principal's width at the top edge; for example, Principal 1024
        ' wide and this form 600 gives X = (1024 - 600) / 2 = 212.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
    End Sub
End Class
