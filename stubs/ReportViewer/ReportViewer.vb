' Stand-in for Microsoft.Reporting.WinForms.ReportViewer (Microsoft Report Viewer for WinForms), which NuGet does not
' serve here: a control that shows the rows of its LocalReport's data sources in a grid, one column for each field
' the embedded .rdlc names. An error (a missing .rdlc or data source) is shown in the control, as the real viewer does.
Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class ReportViewer
        Inherits System.Windows.Forms.UserControl

        Friend WithEvents Grilla As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Friend WithEvents Mensaje As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Visible = False}

        Public ReadOnly Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport
        Public Property ZoomMode As ZoomMode
        Public Property ZoomPercent As Integer = 100

        Public Sub New()
            Controls.Add(Grilla)
            Controls.Add(Mensaje)
        End Sub

        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            Grilla.Columns.Clear()
            Try
                Dim tabla = LocalReport.Contenido()
                Mensaje.Visible = False
                For Each campo In tabla.Campos
                    Grilla.Columns.Add(campo, campo)
                Next
                For Each fila In tabla.Filas
                    Grilla.Rows.Add(fila)
                Next
            Catch ex As Exception
                Mensaje.Text = ex.Message
                Mensaje.Visible = True
            End Try
        End Sub
    End Class

End Namespace
