' Shows the Vellerix rows as a local report, then exports the rendered report to a PDF chosen by
' the user or passes it to Impresion.Imprimir for printing. Load sets the view settings, and the
' buttons use whatever ReportViewer1 last rendered.
Imports Microsoft.Reporting.WinForms
Imports System.IO
Public Class formListaVellerix

    Private Sub FormListaVellerix_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ClearBeforeFill is set, so each load replaces the Vellerix rows shown through
        ' VellerixBindingSource as "DataSet1".
        Me.VellerixTableAdapter.Fill(Me.dsVellerix.Vellerix)

        Me.ReportViewer1.RefreshReport()

        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
        ReportViewer1.ZoomPercent = 100

        ' The second refresh applies print layout and 100 percent zoom set just above.
        ReportViewer1.RefreshReport()

        ' Horizontal centering uses floating division before converting to Integer: (1201 - 800) /
        ' 2 = 200.5 becomes 200, because the conversion rounds to even.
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

            ' With no device info, Render produces the full PDF in memory using default page
            ' settings.
            Dim bytes As Byte() = ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, filenameExtension, streams, warnings)
            ' Using closes the file even if Write throws, and FileMode.Create overwrites an
            ' existing file.
            Using fs As New FileStream(saveFileDialog.FileName, FileMode.Create)

                fs.Write(bytes, 0, bytes.Length)
            End Using
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        ' Printing works on the same LocalReport the viewer displays.
        Call Impresion.Imprimir(Me.ReportViewer1.LocalReport)
    End Sub
End Class
