''' <summary>
''' Loads the CtasCtesRemitos table when the form opens and shows it as a print-layout report at
''' full size.
''' </summary>
Public Class formListaCtaCteRem

    Private Sub FormListaCtaCteRem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CtasCtesRemitosTableAdapter.Fill(Me.dataCtasCtes.CtasCtesRemitos)

        ' Runs after Fill so the report draws on the rows just loaded.
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100

    End Sub
End Class
