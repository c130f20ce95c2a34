Imports Microsoft.Reporting.WinForms

Public Class formPresupuesto

    Private Sub formPresupuesto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The quote of the voucher whose number FormularioVarios stored in consultas.nro1.
        Me.CtasCtes1TableAdapter.Fill(Me.dsVarios.CtasCtes1)

        ' External images are allowed so the report can show pictures it loads by path.
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100

        Me.ReportViewer1.RefreshReport()
        ' The form is centred on Principal's width at the top edge, as formEtiquetas does.
        Me.Location = New System.Drawing.Point((Principal.Width - Me.Width) / 2, 0)
    End Sub

End Class
