' Stand-in, on this machine, for AFIP's web services (WSAA LoginCms and the WSFEv1 operations that
' Sistema calls, see Wsfe.vb) and for the Graph API's WhatsApp "messages" call. AFIP's and Meta's
' servers can't be reached from here. A small HTTP server on 127.0.0.1 that logs every request:
'     mono Servidor.exe [puerto, 8150] [token de WhatsApp, TU_TOKEN_DE_ACCESO]
Imports System.Net
Imports System.Security.Cryptography.Pkcs
Imports System.Text
Imports System.Web.Script.Serialization

Module Servidor
    Private tokenWhatsapp As String
    ''' <summary>Tickets de acceso entregados: "token sign" -> vencimiento.</summary>
    Friend tickets As New Dictionary(Of String, Date)

    Sub Main(args As String())
        Dim puerto = If(args.Length > 0, args(0), "8150")
        tokenWhatsapp = If(args.Length > 1, args(1), "TU_TOKEN_DE_ACCESO")
        Dim oyente As New HttpListener()
        oyente.Prefixes.Add("http://127.0.0.1:" & puerto & "/")
        oyente.Start()
        Console.WriteLine("Servidor en http://127.0.0.1:" & puerto & "/")
        Do
            Dim c = oyente.GetContext()
            Dim pedido = New IO.StreamReader(c.Request.InputStream, Encoding.UTF8).ReadToEnd()
            Console.WriteLine(Now.ToString("s") & " " & c.Request.HttpMethod & " " & c.Request.RawUrl & vbLf & pedido)
            Dim estado = 200, tipo = "text/xml; charset=utf-8", respuesta As String
            Try
                If c.Request.Url.AbsolutePath.EndsWith("/messages") Then
                    tipo = "application/json"
                    respuesta = Mensaje(c.Request.Headers("Authorization"), pedido, estado)
                Else
                    Dim op = XDocument.Parse(pedido).Root.Elements().First(Function(x) x.Name.LocalName = "Body").Elements().First()
                    respuesta = Sobre(If(op.Name.LocalName = "loginCms", LoginCms(op.Value), Wsfe.Responder(op)))
                End If
            Catch ex As Exception
                estado = 500
                respuesta = Sobre(<soap:Fault xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">
                                      <faultcode>soap:Server</faultcode>
                                      <faultstring><%= ex.Message %></faultstring>
                                  </soap:Fault>)
            End Try
            Console.WriteLine("-> " & estado & " " & respuesta)
            Dim bytes = Encoding.UTF8.GetBytes(respuesta)
            c.Response.StatusCode = estado
            c.Response.ContentType = tipo
            c.Response.OutputStream.Write(bytes, 0, bytes.Length)
            c.Response.Close()
        Loop
    End Sub

    Function Sobre(contenido As XElement) As String
        Return (<soap:Envelope xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/"><soap:Body><%= contenido %></soap:Body></soap:Envelope>).ToString()
    End Function

    ''' <summary>
    ''' WSAA: comprueba la firma CMS y el pedido de ticket (servicio wsfe, fechas) y entrega token y sign
    ''' por 12 horas.
    ''' </summary>
    Function LoginCms(cms64 As String) As XElement
        Dim cms As New SignedCms()
        cms.Decode(Convert.FromBase64String(cms64))
        ' CheckSignature(True) checks only the signature, so a self-made certificate passes,
        ' whereas WSAA rejects a certificate that AFIP did not issue.
        cms.CheckSignature(True)
        Dim tra = XElement.Parse(Encoding.UTF8.GetString(cms.ContentInfo.Content))
        Dim generado = Date.Parse(tra...<generationTime>.Value), vence = Date.Parse(tra...<expirationTime>.Value)
        If tra.Name.LocalName <> "loginTicketRequest" OrElse tra...<uniqueId>.Value = "" OrElse generado > Now OrElse vence < Now Then
            Throw New Exception("xml.bad: El pedido de ticket de acceso no es valido")
        End If
        If tra...<service>.Value <> "wsfe" Then Throw New Exception("wsn.unavailable: El servicio " & tra...<service>.Value & " no esta disponible")
        Dim certificado = cms.SignerInfos(0).Certificate
        Dim token = Convert.ToBase64String(Guid.NewGuid().ToByteArray()), sign = Convert.ToBase64String(Guid.NewGuid().ToByteArray())
        Dim venceTicket = Now.AddHours(12)
        tickets(token & " " & sign) = venceTicket
        Dim ta = <loginTicketResponse version="1.0">
                     <header>
                         <source>CN=wsaa, O=AFIP, C=AR</source>
                         <destination><%= certificado.Subject %></destination>
                         <uniqueId><%= tickets.Count %></uniqueId>
                         <generationTime><%= Now %></generationTime>
                         <expirationTime><%= venceTicket %></expirationTime>
                     </header>
                     <credentials>
                         <token><%= token %></token>
                         <sign><%= sign %></sign>
                     </credentials>
                 </loginTicketResponse>
        Return <loginCmsResponse xmlns="http://wsaa.view.sua.dvadac.desein.afip.gov">
                   <loginCmsReturn><%= ta.ToString() %></loginCmsReturn>
               </loginCmsResponse>
    End Function

    ''' <summary>
    ''' Graph API: el token del portador debe ser el del arranque y el JSON un mensaje de plantilla.
    ''' </summary>
    Function Mensaje(autorizacion As String, json As String, ByRef estado As Integer) As String
        If autorizacion <> "Bearer " & tokenWhatsapp Then
            estado = 401
            Return "{""error"":{""message"":""Invalid OAuth access token - Cannot parse access token"",""type"":""OAuthException"",""code"":190}}"
        End If
        Dim m = New JavaScriptSerializer().DeserializeObject(json), valido As Boolean
        Try
            ' Only template messages pass, and any non-empty template name is accepted, while the
            ' Graph API also sends text and other message types and rejects a template that is not
            ' approved for the account.
            valido = m("messaging_product") = "whatsapp" AndAlso m("to") <> "" AndAlso m("type") = "template" AndAlso
                     m("template")("name") <> "" AndAlso m("template")("language")("code") <> ""
        Catch
        End Try
        If Not valido Then
            estado = 400
            Return "{""error"":{""message"":""(#100) Invalid parameter"",""type"":""OAuthException"",""code"":100}}"
        End If
        Return "{""messaging_product"":""whatsapp"",""contacts"":[{""input"":""" & m("to") & """,""wa_id"":""" & m("to") &
               """}],""messages"":[{""id"":""wamid." & Guid.NewGuid().ToString("N") & """}]}"
    End Function
End Module
