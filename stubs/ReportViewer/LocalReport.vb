' Stand-in for Microsoft.Reporting.WinForms.LocalReport, ReportDataSource and Warning (Microsoft Report Viewer for
' WinForms): reads the field names of each data set of the embedded .rdlc, takes the rows of the data source of the
' same name, and renders them as text (a plain one-font PDF for "PDF", UTF-8 text lines for any other format).
Imports System.Collections.ObjectModel
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class Warning
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
        ''' <summary>
        ''' In this stub the flag is only stored, and rendering draws no images whatever its value.
        ''' </summary>
        Public Property EnableExternalImages As Boolean

        ' The fields the report names and the rows of its data sources, each row as the text of its fields.
        Friend Function Contenido() As (Campos As List(Of String), Filas As List(Of String()))
            ' This stub looks for the .rdlc only in its own assembly and throws a plain Exception,
            ' unlike the real LocalReport, which reads it from the calling assembly and reports
            ' failures as LocalProcessingException.
            Dim recurso = GetType(LocalReport).Assembly.GetManifestResourceStream(If(ReportEmbeddedResource, ""))
            If recurso Is Nothing Then Throw New Exception("Error durante el procesamiento del informe local. No se especificó la definición del informe '" & ReportEmbeddedResource & "'.")
            Dim campos As New List(Of String), filas As New List(Of String())
            For Each ds In XDocument.Load(recurso).Descendants().Where(Function(x) x.Name.LocalName = "DataSet")
                Dim nombre = ds.Attribute("Name").Value
                Dim fuente = DataSources.FirstOrDefault(Function(d) d.Name = nombre)
                If fuente Is Nothing Then Throw New Exception("No se proporcionó una instancia de origen de datos para el origen de datos '" & nombre & "'.")
                Dim datos = ds.Descendants().Where(Function(x) x.Name.LocalName = "DataField").Select(Function(x) x.Value).ToList()
                Dim inicio = campos.Count
                campos.AddRange(ds.Descendants().Where(Function(x) x.Name.LocalName = "Field").Select(Function(x) x.Attribute("Name").Value))
                Dim valor = fuente.Value
                If TypeOf valor Is System.ComponentModel.IListSource Then valor = CType(valor, System.ComponentModel.IListSource).GetList()
                For Each item In CType(valor, IEnumerable)
                    Dim props = System.ComponentModel.TypeDescriptor.GetProperties(item)
                    filas.Add(Enumerable.Repeat("", inicio).Concat(datos.Select(Function(d) If(props.Find(d, True) Is Nothing, "#Error", Convert.ToString(props.Find(d, True).GetValue(item))))).ToArray())
                Next
            Next
            Return (campos, filas)
        End Function

        ''' <summary>
        ''' In this stub deviceInfo is ignored, layout and expressions are dropped, any format other
        ''' than PDF gives text instead of an error, and encoding is left unset for PDF, unlike the
        ''' real Render, which lays out the report for the format and settings it is given.
        ''' </summary>
        Public Function Render(format As String, deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            Dim tabla = Contenido()
            Dim lineas = New List(Of String) From {String.Join("  ", tabla.Campos)}
            lineas.AddRange(tabla.Filas.Select(Function(f) String.Join("  ", f)))
            streams = New String() {}
            warnings = New Warning() {}
            If format.ToUpper() <> "PDF" Then
                mimeType = "text/plain" : encoding = "utf-8" : fileNameExtension = "txt"
                Return System.Text.Encoding.UTF8.GetBytes(String.Join(vbLf, lineas))
            End If
            mimeType = "application/pdf" : fileNameExtension = "pdf"
            Return Pdf(lineas)
        End Function

        ' A plain PDF: Helvetica 9 pt, 70 lines to an A4 page.
        Private Shared Function Pdf(lineas As List(Of String)) As Byte()
            Dim paginas = Enumerable.Range(0, Math.Max(1, (lineas.Count + 69) \ 70)).Select(Function(p) lineas.Skip(p * 70).Take(70).ToList()).ToList()
            Dim objetos As New List(Of String) From {"<< /Type /Catalog /Pages 2 0 R >>", "", "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"}
            Dim hijos As New List(Of String)
            For Each pagina In paginas
                Dim texto = "BT /F1 9 Tf 11 TL 30 810 Td " & String.Concat(pagina.Select(Function(l) "(" & l.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") ' ")) & "ET"
                objetos.Add("<< /Length " & System.Text.Encoding.GetEncoding(1252).GetByteCount(texto) & " >>" & vbLf & "stream" & vbLf & texto & vbLf & "endstream")
                objetos.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & objetos.Count & " 0 R >>")
                hijos.Add(objetos.Count & " 0 R")
            Next
            objetos(1) = "<< /Type /Pages /Kids [" & String.Join(" ", hijos) & "] /Count " & hijos.Count & " >>"
            Dim salida As New System.Text.StringBuilder("%PDF-1.4" & vbLf)
            Dim posiciones As New List(Of Integer)
            Dim latin = System.Text.Encoding.GetEncoding(1252)
            For i = 0 To objetos.Count - 1
                posiciones.Add(latin.GetByteCount(salida.ToString()))
                salida.Append((i + 1) & " 0 obj" & vbLf & objetos(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref = latin.GetByteCount(salida.ToString())
            salida.Append("xref" & vbLf & "0 " & (objetos.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each p In posiciones
                salida.Append(p.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            salida.Append("trailer" & vbLf & "<< /Size " & (objetos.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return latin.GetBytes(salida.ToString())
        End Function
    End Class

End Namespace
