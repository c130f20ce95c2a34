''' <summary>
''' Fills dsCuota's Cuotas2 table on load and shows it in a print-layout report viewer. The same
''' rendered report is then either written to a PDF file the user picks or passed to Imprimir.
''' </summary>
Public Class formCuotasPorFecha
    Private Sub FormCuotasPorFecha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cuotas2TableAdapter.Fill(Me.dsCuota.Cuotas2)
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()
        ' Centres the form horizontally against Principal's width at the top edge: with widths
        ' 1200 and 800 the left edge lands at 200.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim mySaveFile As New SaveFileDialog()
        mySaveFile.Title = "Exportar Reporte"
        mySaveFile.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        mySaveFile.FilterIndex = 1
        mySaveFile.FileName = "Cuota Pdf"
        If mySaveFile.ShowDialog() = DialogResult.OK Then
            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim extension As String = Nothing
            Dim streams() As String = Nothing
            Dim warnings As Microsoft.Reporting.WinForms.Warning() = Nothing
            ' With no device info the PDF renderer uses its defaults. The mime type, encoding,
            ' extension, stream and warning outputs are filled but not read.
            Dim bytes As Byte() = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streams, warnings)
            ' FileMode.Create overwrites any existing file of that name.
            Dim fs As New System.IO.FileStream(mySaveFile.FileName, System.IO.FileMode.Create)
            fs.Write(bytes, 0, bytes.Length)
            fs.Close()
        End If

    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Imprimir(ReportViewer1.LocalReport)
    End Sub
End Class
