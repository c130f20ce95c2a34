Imports System.IO
Imports System.Diagnostics
Imports Mono.Data.Sqlite

' Shared by the tests: fresh empty databases, and direct reads and writes through Mono.Data.Sqlite.
Module Bases

    ' Points SISTEMA_BASES at a new empty folder; the program creates each database from its schema at first open.
    Sub Nuevas()
        Dim carpeta = Path.Combine(Path.GetTempPath(), "sistema-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Environment.SetEnvironmentVariable("SISTEMA_BASES", carpeta)
    End Sub

    Function Archivo(base As String) As String
        Return Path.Combine(Environment.GetEnvironmentVariable("SISTEMA_BASES"), base & ".db")
    End Function

    ' Runs sql on base (created from Bases/base.sql when missing); each ? takes the next value.
    Function Ejecutar(base As String, sql As String, ParamArray valores() As Object) As Integer
        Dim nueva = Not File.Exists(Archivo(base))
        Using con As New SqliteConnection("Data Source=" & Archivo(base))
            con.Open()
            If nueva Then
                Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Bases", base & ".sql")), con)
                    cmd.ExecuteNonQuery()
                End Using
            End If
            Using cmd As New SqliteCommand(sql, con)
                For Each v In valores
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Function Consultar(base As String, sql As String) As DataTable
        Dim tabla As New DataTable
        Using da As New SqliteDataAdapter(sql, "Data Source=" & Archivo(base))
            da.Fill(tabla)
        End Using
        Return tabla
    End Function

    ' A stand-in OleDb object of Sistema (System.Data.OleDb.<clase>); the name alone is ambiguous here with System.Data's.
    Function OleDb(clase As String, ParamArray argumentos() As Object) As Object
        Return Activator.CreateInstance(GetType(Sistema.Principal).Assembly.GetType("System.Data.OleDb." & clase), argumentos)
    End Function
    ' Runs a program and returns what it printed.
    Function Comando(programa As String, argumentos As String) As String
        Using p = Process.Start(New ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim salida = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return salida
        End Using
    End Function

    ' The text of the PDFs that the default printer (CUPS-PDF, ~/PDF) writes while accion runs; the queue is let
    ' empty first, so a late printout of another test is not taken.
    Function Impreso(accion As Action) As String
        Dim carpeta = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(carpeta)
        For i = 1 To 100
            If Comando("lpstat", "-o").Trim() = "" Then Exit For
            Threading.Thread.Sleep(300)
        Next
        Dim antes = Directory.GetFiles(carpeta, "*.pdf")
        accion()
        For i = 1 To 100
            Threading.Thread.Sleep(300)
            Dim nuevos = Directory.GetFiles(carpeta, "*.pdf").Except(antes).ToList()
            If nuevos.Count > 0 AndAlso Comando("lpstat", "-o").Trim() = "" Then
                Threading.Thread.Sleep(500)
                Return String.Join(vbLf, nuevos.Select(Function(f) Comando("pdftotext", "-layout """ & f & """ -")))
            End If
        Next
        Return ""
    End Function

End Module
