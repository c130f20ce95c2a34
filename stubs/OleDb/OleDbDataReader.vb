' Stands in for System.Data.OleDb.OleDbDataReader (Jet 4.0 provider): reads the rows of a Mono.Data.Sqlite reader.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Private ReadOnly lector As SqliteDataReader

        Friend Sub New(lector As SqliteDataReader)
            Me.lector = lector
        End Sub

        Public Function Read() As Boolean
            Return lector.Read()
        End Function

        ''' <summary>
        ''' Unlike OleDbDataReader, no Item overload taking a column name.
        ''' </summary>
        Default Public ReadOnly Property Item(indice As Integer) As Object
            Get
                Return lector(indice)
            End Get
        End Property

        Public Sub Close()
            lector.Close()
        End Sub
    End Class

End Namespace
