' Stands in for System.Data.OleDb.OleDbDataAdapter (Jet 4.0 provider): fills a DataTable through Mono.Data.Sqlite,
' with the parameters of its SelectCommand bound as OleDbCommand binds them.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Public SelectCommand As OleDbCommand

        Public Sub New(sql As String, conexion As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, conexion)
        End Sub

        Public Function Fill(tabla As DataTable) As Integer
            Using da As New SqliteDataAdapter(SelectCommand.Traducir())
                Return da.Fill(tabla)
            End Using
        End Function
    End Class

End Namespace
