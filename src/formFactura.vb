' Fills the dataset's Factura table before RefreshReport, so the viewer draws those rows, in print
' layout at 100 percent zoom.
Imports Microsoft.Reporting.WinForms

Public Class formFactura
    Private Sub formFactura_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.FacturaTableAdapter.Fill(Me.dataFactura.Factura)

        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()

    End Sub
End Class
