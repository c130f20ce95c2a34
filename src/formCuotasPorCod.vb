' Shows the Cuotas1 report, filled from its table adapter on load, in a viewer set to print layout
' at 100% zoom. The viewer's LocalReport can then be saved as a PDF or passed to Imprimir. The
' form is centred horizontally on Principal and pinned to the top edge.
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports Sistema.Impresion

Public Class formCuotasPorCod

    Private Sub FormCuotasPorCod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filling Cuotas1 before the refresh makes the first render show the loaded rows.
        Me.Cuotas1TableAdapter.Fill(Me.dsCuota.Cuotas1)
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()
        Dim nuevoX As Integer
        ' The Double result is rounded when stored. For example, widths 1200 and 800 give 200, and
        ' a negative value places the form partly off the left edge.
        nuevoX = (Principal.Width - Me.Width) / 2
        Me.Location = New Point(nuevoX, 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim SaveFileDialog As New SaveFileDialog()
        SaveFileDialog.Title = "Exportar Reporte"
        SaveFileDialog.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        SaveFileDialog.FilterIndex = 1
        ' Unlike the single-cuota form, the suggested file name is fixed.
        SaveFileDialog.FileName = "Cuota Pdf"

        If (SaveFileDialog.ShowDialog() = DialogResult.OK) Then

            Dim mimetype As String = Nothing
            Dim encoding As String = Nothing
            Dim extension As String = Nothing
            Dim streamids() As String = Nothing
            Dim warnings() As Warning = Nothing

            Dim bytes() As Byte = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimetype, encoding, extension, streamids, warnings)

            ' FileMode.Create replaces an existing file of the same name.
            Dim stream As New FileStream(SaveFileDialog.FileName, FileMode.Create)

            stream.Write(bytes, 0, bytes.Length)
            stream.Close()

        End If

    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click

        Dim rdlc As LocalReport
        ' The viewer's own LocalReport is printed, so printing reflects the data and settings
        ' applied at load.
        rdlc = Me.ReportViewer1.LocalReport

        Imprimir(rdlc)

    End Sub
End Class
