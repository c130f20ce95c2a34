' Shows the expense rows loaded into dsGasto.Gastos as a local report and lets the user save that
' report as a PDF or print it through Impresion.Imprimir. The data is filled before the viewer
' renders, so both buttons act on the report as last refreshed.
Imports Microsoft.Reporting.WinForms
Imports System.IO

Public Class formGastosPorFecha

    Private Sub FormGastosPorFecha_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.GastosTableAdapter.Fill(Me.dsGasto.Gastos)

        Me.ReportViewer1.RefreshReport()

        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100

        ' Refreshing again after the layout and zoom settings redraws the report in print layout
        ' at 100 percent.
        ReportViewer1.RefreshReport()

        ' Centers the form horizontally over Principal at its top edge: if Principal is 1200 wide
        ' and this form is 800, x = (1200 - 800) / 2 = 200.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)

    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim saveFileDialog As New SaveFileDialog()

        saveFileDialog.Title = "Exportar Reporte"
        saveFileDialog.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        saveFileDialog.FilterIndex = 1
        saveFileDialog.FileName = "Cuota Pdf"

        If saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim filenameExtension As String = Nothing
            Dim streams() As String = Nothing
            Dim warnings() As Warning = Nothing

            ' Passing Nothing as device info makes Render use its PDF defaults, and the whole
            ' document comes back as one byte array.
            Dim bytes As Byte() = ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, filenameExtension, streams, warnings)
            ' FileMode.Create replaces any file already at the chosen path.
            Dim fs As New FileStream(saveFileDialog.FileName, FileMode.Create)

            fs.Write(bytes, 0, bytes.Length)
            fs.Close()
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Call Impresion.Imprimir(Me.ReportViewer1.LocalReport)
    End Sub
End Class
