Imports System.Net
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

''' <summary>
''' Login en el WSAA de AFIP: arma el pedido de ticket (loginTicketRequest) para el servicio, lo firma
''' (CMS) con el certificado .pfx y su contraseña, lo manda a LoginCms y toma token y sign de la
''' respuesta. El WSAA no da un ticket nuevo mientras el anterior siga vigente, así que se guarda
''' hasta que vence.
''' </summary>
Public Class LoginClass
    Private Shared tickets As New Dictionary(Of String, XElement)
    Private servicio, destino, rutaCertificado, contraseña As String

    Public Property Token As String
    Public Property Sign As String
    Public Property certificado As X509Certificate2

    Public Sub New(servicio As String, destino As String, rutaCertificado As String, contraseña As String)
        Me.servicio = servicio
        Me.destino = destino
        Me.rutaCertificado = rutaCertificado
        Me.contraseña = contraseña
    End Sub

    Public Sub hacerLogin()
        certificado = New X509Certificate2(rutaCertificado, contraseña)
        Dim clave As String = servicio & " " & destino & " " & certificado.Thumbprint
        Dim ticket As XElement = Nothing
        If Not tickets.TryGetValue(clave, ticket) OrElse Date.Parse(ticket...<expirationTime>.Value) < Now Then
            Dim tra = <loginTicketRequest version="1.0">
                          <header>
                              <uniqueId><%= CLng((Now - #1/1/2000#).TotalSeconds) %></uniqueId>
                              <generationTime><%= Now.AddMinutes(-10) %></generationTime>
                              <expirationTime><%= Now.AddMinutes(10) %></expirationTime>
                          </header>
                          <service><%= servicio %></service>
                      </loginTicketRequest>
            Dim cms As New SignedCms(New ContentInfo(Encoding.UTF8.GetBytes(tra.ToString())))
            cms.ComputeSignature(New CmsSigner(certificado) With {.IncludeOption = X509IncludeOption.EndCertOnly})
            Dim pedido = <soapenv:Envelope xmlns:soapenv="http://schemas.xmlsoap.org/soap/envelope/" xmlns:wsaa="http://wsaa.view.sua.dvadac.desein.afip.gov">
                             <soapenv:Body>
                                 <wsaa:loginCms>
                                     <wsaa:in0><%= Convert.ToBase64String(cms.Encode()) %></wsaa:in0>
                                 </wsaa:loginCms>
                             </soapenv:Body>
                         </soapenv:Envelope>
            Dim web As New WebClient With {.Encoding = Encoding.UTF8}
            web.Headers.Add("Content-Type", "text/xml; charset=utf-8")
            web.Headers.Add("SOAPAction", """""")
            Dim respuesta = XDocument.Parse(web.UploadString(destino, pedido.ToString()))
            ticket = XElement.Parse(respuesta.Descendants().First(Function(x) x.Name.LocalName = "loginCmsReturn").Value)
            tickets(clave) = ticket
        End If
        Token = ticket...<token>.Value
        Sign = ticket...<sign>.Value
    End Sub
End Class
