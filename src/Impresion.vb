Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms

Public Module Impresion

    ''' <summary>
    ''' Report text split into lines, set by Imprimir and read page by page by ImprimirPagina.
    ''' </summary>
    Private lineas As String()
    ''' <summary>
    ''' Next line to draw; kept between PrintPage events so each page resumes where the previous one
    ''' stopped.
    ''' </summary>
    Private linea As Integer

    ' Prints the report on the default printer, its rows as lines of text.
    Public Sub Imprimir(report As LocalReport)
        Dim mimetype As String = Nothing
        Dim encoding As String = Nothing
        Dim extension As String = Nothing
        Dim streamids() As String = Nothing
        Dim warnings() As Warning = Nothing
        lineas = System.Text.Encoding.UTF8.GetString(report.Render("Image", Nothing, mimetype, encoding, extension, streamids, warnings)).Split(vbLf)
        ' Reset so that a second report starts at its first line.
        linea = 0
        Dim hoja As New PrintDocument
        AddHandler hoja.PrintPage, AddressOf ImprimirPagina
        hoja.Print()
    End Sub

    Private Sub ImprimirPagina(sender As Object, e As PrintPageEventArgs)
        Dim fuente As New Font("Arial", 9)
        Dim y As Single = e.MarginBounds.Top
        ' A line is drawn only if its full height fits above the bottom margin.
        While linea < lineas.Length AndAlso y + fuente.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
            e.Graphics.DrawString(lineas(linea), fuente, Brushes.Black, e.MarginBounds.Left, y)
            y += fuente.GetHeight(e.Graphics)
            linea += 1
        End While
        ' True makes PrintDocument raise PrintPage again, continuing from linea.
        e.HasMorePages = linea < lineas.Length
    End Sub

End Module
