' Stands in for System.Data.OleDb.OleDbConnection with the Jet 4.0 provider (Access .mdb files), which Mono lacks.
' "Data Source=...\Xxx.mdb" opens Xxx.db with Mono.Data.Sqlite in the folder named by SISTEMA_BASES (default: Bases
' beside Sistema.exe); the password is ignored. A missing Xxx.db is created from Xxx.sql (in that folder, else in
' Bases beside Sistema.exe) at its first open.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ReadOnly nombre As String
        Friend Sqlite As SqliteConnection

        Public Sub New(cadena As String)
            Dim origen = Regex.Match(cadena, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            nombre = Path.GetFileNameWithoutExtension(origen.Replace("\", "/").Trim())
        End Sub

        Public Sub Open()
            ' As in OLE DB, a connection that is already open can't be opened again.
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("La conexión ya está abierta.")
            Dim junto = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Bases")
            Dim carpeta = If(Environment.GetEnvironmentVariable("SISTEMA_BASES"), junto)
            Dim archivo = Path.Combine(carpeta, nombre & ".db")
            Dim nueva = Not File.Exists(archivo)
            Sqlite = New SqliteConnection("Data Source=" & archivo)
            Sqlite.Open()
            If nueva Then
                Dim esquema = Path.Combine(carpeta, nombre & ".sql")
                If Not File.Exists(esquema) Then esquema = Path.Combine(junto, nombre & ".sql")
                Using cmd As New SqliteCommand(File.ReadAllText(esquema), Sqlite)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            Sqlite = Nothing
        End Sub
    End Class

End Namespace
