' Sends one template message with an HttpClient carrying a bearer token: it builds the JSON body,
' posts it, blocks until the reply arrives, then shows either success or the response body in a
' message box.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.Net
Imports Newtonsoft.Json.Linq

Module whatsapp
    Sub Main()

        Dim numeroTel = "TU_PHONE_NUMBER_ID"
        Dim token As String = "TU_TOKEN_DE_ACCESO"

        Dim client As New HttpClient()

        ' Configurar encabezados de la solicitud
        client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue("Bearer", token)

        ' Configurar la seguridad del servicio de puntos
        System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        ' Crear objeto JSON con el mensaje
        Dim jsonPayload = New JObject()
        jsonPayload.Add("recipient_type", "individual")
        jsonPayload.Add("to", "5490000000000")
        jsonPayload.Add("type", "template")
        ' The template is named, and its nested language object sets the template's language code.
        jsonPayload.Add("template", New JObject() From {
        {"name", "hola_que_tal"},
        {"language", New JObject() From {{"code", "es_AR"}}}
    })
        jsonPayload.Add("messaging_product", "whatsapp")

        ' Realizar la solicitud POST
        Dim response = client.PostAsync(My.Settings.GraphAPI & numeroTel & "/messages", New StringContent(jsonPayload.ToString(), Encoding.UTF8, "application/json")).Result

        If response.IsSuccessStatusCode Then
            MsgBox("El mensaje se ha enviado correctamente.", MsgBoxStyle.Information)
        Else
            ' The error body is also read synchronously and shown in full.
            MsgBox("Se produjo un error al enviar el mensaje: " & response.Content.ReadAsStringAsync().Result, MsgBoxStyle.Critical)
        End If
    End Sub
End Module
