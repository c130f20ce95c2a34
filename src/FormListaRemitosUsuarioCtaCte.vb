' Fills the RemitosCtaCteUsuario table when the form opens and shows it as a print-layout report
' at 100% zoom.
Imports Microsoft.Reporting.WinForms

Public Class formListaRemitosUsuarioCtaCte
    Private Sub FormListaRemitosUsuarioCtaCte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.RemitosCtaCteUsuarioTableAdapter.Fill(Me.dataRemitosCtaCte.RemitosCtaCteUsuario)

        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100

        ' Runs last so the report uses the loaded rows.
        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
