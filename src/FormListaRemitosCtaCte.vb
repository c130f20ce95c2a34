' Fills the RemitosCtaCte table when the form opens and shows it as a report.
Imports Microsoft.Reporting.WinForms

Public Class formListaRemitosCtaCte
    Private Sub FormListaRemitosCtaCte_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.RemitosCtaCteTableAdapter.Fill(Me.dataRemitosCtaCte.RemitosCtaCte)

        ' The view is set to print layout at a fixed 100% zoom before rendering.
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()

    End Sub
End Class
