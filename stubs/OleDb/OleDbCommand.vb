' Stands in for System.Data.OleDb.OleDbCommand, OleDbParameterCollection and OleDbParameter (Jet 4.0 provider).
' Parameters bind by position as in OLE DB: each ? or @name in the SQL takes the next parameter added, whatever its
' name (with fewer values than placeholders, a name used again takes its first value, as in Jet). Values are
' converted as Jet converts them for the column they meet: text to numbers and dates in the current culture
' ("121,00", "14/12/2026"), numbers to text.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbParameter
        Public ParameterName As String
        Public Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(nombre As String, valor As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = nombre, .Value = valor}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(sql As String, conexion As OleDbConnection)
            CommandText = sql
            Connection = conexion
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd = Traducir()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd = Traducir()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Traducir().ExecuteReader())
        End Function

        ' A quoted literal, or a placeholder (? or @name) outside quotes.
        Private Const Marca As String = "'[^']*'|\?|@\w+"

        ' The SQL for SQLite: each placeholder outside quotes becomes @pN, bound to the N-th parameter.
        Friend Function Traducir() As SqliteCommand
            Dim cmd As New SqliteCommand(Connection.Sqlite)
            Dim tabla = Regex.Match(CommandText, "\b(?:FROM|INTO|UPDATE)\s+\[?(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
            Dim tipos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using info As New SqliteCommand("PRAGMA table_info(" & tabla & ")", Connection.Sqlite)
                Using r = info.ExecuteReader()
                    While r.Read()
                        tipos(r("name").ToString()) = r("type").ToString().ToUpperInvariant()
                    End While
                End Using
            End Using
            Dim insercion = Regex.Match(CommandText, "INSERT\s+INTO\s+\[?\w+\]?\s*\(([^)]*)\)", RegexOptions.IgnoreCase)
            Dim columnas = insercion.Groups(1).Value.Split(","c)
            Dim n = 0
            ' With fewer values than placeholders, a name used again takes its first value, as Jet takes a repeated
            ' name for one parameter (UPDATE ... SET codbarra = @codbarra ... WHERE codbarra = @codbarra, 4 values).
            Dim marcas = Regex.Matches(CommandText, Marca).Cast(Of Match)().Count(Function(x) Not x.Value.StartsWith("'"))
            Dim primeros As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            cmd.CommandText = Regex.Replace(CommandText, Marca,
                Function(m)
                    If m.Value.StartsWith("'") Then Return m.Value
                    If Parameters.Count < marcas AndAlso primeros.ContainsKey(m.Value) Then Return "@p" & primeros(m.Value)
                    primeros(m.Value) = n
                    ' The column the value is written to or compared with (LIKE compares as text, as in Jet).
                    Dim columna As String
                    If insercion.Success Then
                        columna = columnas(n).Trim(" "c, "["c, "]"c)
                    Else
                        columna = Regex.Match(CommandText.Substring(0, m.Index), "(\w+)\]?\s*(?:=|<>|<=|>=|<|>|\+|-)\s*$").Groups(1).Value
                    End If
                    Dim tipo = If(tipos.ContainsKey(columna), tipos(columna), "")
                    cmd.Parameters.AddWithValue("@p" & n, Convertir(Parameters(n).Value, tipo))
                    n += 1
                    Return "@p" & (n - 1)
                End Function)
            Return cmd
        End Function

        Private Shared Function Convertir(valor As Object, tipo As String) As Object
            If valor Is Nothing OrElse TypeOf valor Is DBNull Then Return valor
            Dim numero As Double, fecha As Date
            If TypeOf valor Is String Then
                If Regex.IsMatch(tipo, "INT|REAL|DOUB|FLOA|NUM") AndAlso Double.TryParse(valor, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, numero) Then
                    valor = numero
                ElseIf Regex.IsMatch(tipo, "DATE|TIME") AndAlso Date.TryParse(valor, CultureInfo.CurrentCulture, DateTimeStyles.None, fecha) Then
                    Return fecha
                End If
            ElseIf tipo.Contains("TEXT") Then
                Return Convert.ToString(valor, CultureInfo.CurrentCulture)
            End If
            If (TypeOf valor Is Double OrElse TypeOf valor Is Single OrElse TypeOf valor Is Decimal) AndAlso CDbl(valor) = Math.Truncate(CDbl(valor)) Then Return CLng(valor)
            Return valor
        End Function
    End Class

End Namespace
