' Fills the CtasCtes table of the dataset when the form loads, then shows the report in print
' layout at 100 percent zoom and centres the form horizontally against Principal.
Imports Microsoft.Reporting.WinForms

Public Class formListaCtaCteCliDetalle

    Private Sub FormListaCtaCteCliDetalle_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.CtasCtesTableAdapter.Fill(Me.dsVarios.CtasCtes)

        Me.ReportViewer1.RefreshReport()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100

        Me.ReportViewer1.RefreshReport()
        ' Top edge stays at 0. For example, Principal 1200 wide and this form 800 wide give x =
        ' (1200 - 800) / 2 = 200.
        Me.Location = New System.Drawing.Point((Principal.Width - Me.Width) / 2, 0)
    End Sub

End Class
