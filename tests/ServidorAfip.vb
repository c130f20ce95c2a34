Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

' Shared by the AFIP and WhatsApp tests: the stand-in server (stubs/Servidor, copied beside the tests) on a free
' port with Sistema's settings pointed at it, and the test certificate where the code looks for it; and, for
' every test, the message boxes the code shows (Mensajes).
Public Class ServidorAfip
    Implements IDisposable

    Public ReadOnly Puerto As Integer
    Public ReadOnly Registro As New Text.StringBuilder
    Private ReadOnly proceso As Process

    Public Sub New(Optional token As String = "TU_TOKEN_DE_ACCESO")
        Dim libre As New TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Puerto = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
        proceso = Process.Start(New ProcessStartInfo("mono", "Servidor.exe " & Puerto & " " & token) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
        AddHandler proceso.OutputDataReceived, Sub(s, e)
                                                   SyncLock Registro
                                                       Registro.AppendLine(e.Data)
                                                   End SyncLock
                                               End Sub
        proceso.BeginOutputReadLine()
        For i = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", Puerto)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Dim direccion = "http://127.0.0.1:" & Puerto & "/"
        Sistema.My.MySettings.Default("WSAA") = direccion & "ws/services/LoginCms?wsdl"
        Sistema.My.MySettings.Default("WSFETesting") = direccion & "wsfev1/service.asmx?WSDL"
        Sistema.My.MySettings.Default("WSFEProduccion") = direccion & "wsfev1/service.asmx?WSDL"
        If Not File.Exists("\\Servidor\AB.Net\certificado.pfx") Then
            Comando("openssl", "req -x509 -newkey rsa:2048 -nodes -days 3650 -subj ""/C=AR/O=Sistema/CN=sistema/serialNumber=CUIT 20111111112"" -keyout certificado.key -out certificado.crt")
            Comando("openssl", "pkcs12 -export -in certificado.crt -inkey certificado.key -out certificado.pfx -passout pass:CERT_PASSWORD -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1")
            File.Move("certificado.pfx", "\\Servidor\AB.Net\certificado.pfx")
        End If
    End Sub

    Public Function Texto() As String
        SyncLock Registro
            Return Registro.ToString()
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        proceso.Kill()
        proceso.WaitForExit()
    End Sub

    ' Collects the text of every message box shown while accion runs and closes it (a WinForms timer ticks inside
    ' the box's own modal loop).
    Public Shared Function Mensajes(accion As Action) As List(Of String)
        Dim textos As New List(Of String)
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   For Each caja In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                       textos.Add(caja.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(caja))
                                       caja.DialogResult = DialogResult.OK
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Dispose()
        End Try
        Return textos
    End Function

End Class
