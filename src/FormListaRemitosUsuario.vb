' Fills the same ListaRemitos table that formListaRemitos uses and shows it as a report.
Imports Microsoft.Reporting.WinForms

Public Class formListaRemitosUsuario
    Private Sub FormListaRemitosUsuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ListaRemitosTableAdapter.Fill(Me.dataRemito.ListaRemitos)

        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        ' Rendering comes after the fill and view settings so both take effect.
        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
