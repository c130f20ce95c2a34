''' <summary>
''' Loads the Varios table when the form opens and shows it as a print-layout report at 70 percent
''' zoom.
''' </summary>
Public Class formListaCajaDiaria1

    Private Sub FormListaCajaDiaria1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filled before RefreshReport below so the report is built from these rows.
        Me.VariosTableAdapter.Fill(Me.dataCajaDiaria1.Varios)

        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 70
        Me.ReportViewer1.RefreshReport()

    End Sub
End Class
