Imports System.Reflection

' The whatsapp program (whatsapp.exe, copied beside the tests) run through its own Sub Main against the stand-in.
Public Class WhatsappTests

    ''' <summary>
    ''' Loads whatsapp.exe from the test output folder by reflection, points the program's GraphAPI
    ''' setting at the local server's port, then runs the program's Main and returns the messages
    ''' that ServidorAfip.Mensajes collected while it ran.
    ''' </summary>
    Private Shared Function Enviar(servidor As ServidorAfip) As List(Of String)
        Dim programa = Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "whatsapp.exe"))
        Dim ajustes = programa.GetType("Sistema.My.MySettings").GetProperty("Default").GetValue(Nothing)
        ajustes("GraphAPI") = "http://127.0.0.1:" & servidor.Puerto & "/v16.0/"
        ' NonPublic is included so Main is found whether or not it is declared public.
        Return ServidorAfip.Mensajes(Sub() programa.GetType("Sistema.whatsapp").GetMethod("Main", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(Nothing, Nothing))
    End Function

    <Fact>
    Public Sub EnviaLaPlantillaYLoConfirma()
        Using servidor As New ServidorAfip()
            Assert.Equal({"El mensaje se ha enviado correctamente."}, Enviar(servidor))
            Dim recibido = servidor.Texto()
            ' The server's recorded text holds the request line, the JSON body and the reply
            ' written as "-> status body", so one Contains check covers each part.
            Assert.Contains("POST /v16.0/TU_PHONE_NUMBER_ID/messages", recibido)
            Assert.Contains("""name"": ""hola_que_tal""", recibido)
            Assert.Contains("-> 200 {""messaging_product"":""whatsapp""", recibido)
        End Using
    End Sub

    <Fact>
    Public Sub ConOtroTokenMuestraElErrorConLaRespuesta()
        ' With a different token the server answers with an OAuth error body, and the program puts
        ' that raw body after its error prefix.
        Using servidor As New ServidorAfip("OTRO_TOKEN")
            Dim mensajes = Enviar(servidor)
            Assert.Single(mensajes)
            Assert.StartsWith("Se produjo un error al enviar el mensaje: {""error"":{""message"":""Invalid OAuth access token", mensajes(0))
        End Using
    End Sub
End Class
