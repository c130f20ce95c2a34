'------------------------------------------------------------------------------
' Proxy del servicio WSFEv1 de AFIP (referencia web "WSFE"), reducido a las operaciones y los tipos
' que usan CajaDiariaAFIP y CajaDiariaAFIP1.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On


Namespace WSFE

    <System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The attribute fixes the SOAPAction and request namespace and asks for wrapped literal
        ''' messages, so the request body is one FEParamGetPtosVenta element holding Auth. Invoke
        ''' finds this attribute by the method name, so the name must match the string passed to it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FEParamGetPtosVenta", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FEParamGetPtosVenta(ByVal Auth As FEAuthRequest) As FEPtoVentaResponse
            ' Invoke serializes the arguments, posts them to the proxy's Url and deserializes the
            ' reply; results(0) is the return element, and a SOAP fault surfaces as a
            ' SoapException instead.
            Dim results() As Object = Me.Invoke("FEParamGetPtosVenta", New Object() {Auth})
            ' Option Strict requires this explicit CType from Object.
            Return CType(results(0), FEPtoVentaResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FEParamGetTiposCbte", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FEParamGetTiposCbte(ByVal Auth As FEAuthRequest) As CbteTipoResponse
            ' Returns the voucher types the service accepts; their Id values are what the CbteTipo
            ' fields elsewhere carry.
            Dim results() As Object = Me.Invoke("FEParamGetTiposCbte", New Object() {Auth})
            Return CType(results(0), CbteTipoResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FEParamGetTiposConcepto", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FEParamGetTiposConcepto(ByVal Auth As FEAuthRequest) As ConceptoTipoResponse
            ' Concept types whose Id goes into FECAEDetRequest.Concepto.
            Dim results() As Object = Me.Invoke("FEParamGetTiposConcepto", New Object() {Auth})
            Return CType(results(0), ConceptoTipoResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FEParamGetTiposDoc", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FEParamGetTiposDoc(ByVal Auth As FEAuthRequest) As DocTipoResponse
            ' Document types whose Id goes into DocTipo, paired with DocNro.
            Dim results() As Object = Me.Invoke("FEParamGetTiposDoc", New Object() {Auth})
            Return CType(results(0), DocTipoResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FEParamGetTiposMonedas", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FEParamGetTiposMonedas(ByVal Auth As FEAuthRequest) As MonedaResponse
            ' Currencies whose Id goes into MonId.
            Dim results() As Object = Me.Invoke("FEParamGetTiposMonedas", New Object() {Auth})
            Return CType(results(0), MonedaResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FEParamGetTiposIva", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FEParamGetTiposIva(ByVal Auth As FEAuthRequest) As IvaTipoResponse
            ' VAT rate list used when filling AlicIva entries.
            Dim results() As Object = Me.Invoke("FEParamGetTiposIva", New Object() {Auth})
            Return CType(results(0), IvaTipoResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FEParamGetTiposOpcional", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FEParamGetTiposOpcional(ByVal Auth As FEAuthRequest) As OpcionalTipoResponse
            Dim results() As Object = Me.Invoke("FEParamGetTiposOpcional", New Object() {Auth})
            Return CType(results(0), OpcionalTipoResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FECompUltimoAutorizado", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FECompUltimoAutorizado(ByVal Auth As FEAuthRequest, ByVal PtoVta As Integer, ByVal CbteTipo As Integer) As FERecuperaLastCbteResponse
            ' The arguments go into the wrapped request in this order after Auth. The reply's
            ' CbteNro is the last number authorized for that point of sale and voucher type, so
            ' with CbteNro 41 the next FECAESolicitar uses CbteDesde and CbteHasta 42.
            Dim results() As Object = Me.Invoke("FECompUltimoAutorizado", New Object() {Auth, PtoVta, CbteTipo})
            Return CType(results(0), FERecuperaLastCbteResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FECompConsultar", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FECompConsultar(ByVal Auth As FEAuthRequest, ByVal FeCompConsReq As FECompConsultaReq) As FECompConsultaResponse
            ' Looks up one voucher that was already authorized, by type, number and point of sale;
            ' the answer is in ResultGet.
            Dim results() As Object = Me.Invoke("FECompConsultar", New Object() {Auth, FeCompConsReq})
            Return CType(results(0), FECompConsultaResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FECAESolicitar", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function FECAESolicitar(ByVal Auth As FEAuthRequest, ByVal FeCAEReq As FECAERequest) As FECAEResponse
            ' Requests authorization codes for the vouchers in FeCAEReq. The overall outcome is in
            ' FeCabResp.Resultado, the per-voucher results and CAE are in FeDetResp, and
            ' rejections are in Errors.
            Dim results() As Object = Me.Invoke("FECAESolicitar", New Object() {Auth, FeCAEReq})
            Return CType(results(0), FECAEResponse)
        End Function
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FEAuthRequest
        ''' <summary>
        ''' Token and Sign are the values LoginClass.hacerLogin takes from the WSAA ticket; the same
        ''' pair works until that ticket expires.
        ''' </summary>
        Public Property Token As String
        Public Property Sign As String
        ''' <summary>
        ''' Cuit is the issuer's tax number, held as Long because eleven digits exceed Integer's
        ''' range.
        ''' </summary>
        Public Property Cuit As Long
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FECAERequest
        ''' <summary>
        ''' Header shared by every voucher in FeDetReq: one point of sale and one voucher type per
        ''' request.
        ''' </summary>
        Public Property FeCabReq As FECAECabRequest
        ''' <summary>
        ''' Serialized as a sequence of FECAEDetRequest elements in array order.
        ''' </summary>
        Public Property FeDetReq As FECAEDetRequest()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FECAECabRequest
        ''' <summary>
        ''' CantReg is the count of FeDetReq entries, so a request with a single voucher sends 1.
        ''' </summary>
        Public Property CantReg As Integer
        Public Property PtoVta As Integer
        Public Property CbteTipo As Integer
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FECAEDetRequest
        ''' <summary>
        ''' Concepto, DocTipo and MonId take Id values from the FEParamGet lists of Service.
        ''' </summary>
        Public Property Concepto As Integer
        Public Property DocTipo As Integer
        Public Property DocNro As Long
        ''' <summary>
        ''' CbteDesde to CbteHasta is the number range requested; for one voucher both hold the same
        ''' number.
        ''' </summary>
        Public Property CbteDesde As Long
        Public Property CbteHasta As Long
        ''' <summary>
        ''' Dates in this class are strings, not Date values, and are sent exactly as assigned.
        ''' </summary>
        Public Property CbteFch As String
        ''' <summary>
        ''' ImpTotal is the sum of ImpTotConc, ImpNeto, ImpOpEx, ImpTrib and ImpIVA; for example,
        ''' 100 net plus 21 VAT gives 121.
        ''' </summary>
        Public Property ImpTotal As Double
        Public Property ImpTotConc As Double
        Public Property ImpNeto As Double
        Public Property ImpOpEx As Double
        Public Property ImpTrib As Double
        ''' <summary>
        ''' ImpIVA equals the sum of Importe over the Iva array.
        ''' </summary>
        Public Property ImpIVA As Double
        ''' <summary>
        ''' The service-period dates and FchVtoPago apply to service concepts; for goods they stay
        ''' Nothing and XmlSerializer omits them.
        ''' </summary>
        Public Property FchServDesde As String
        Public Property FchServHasta As String
        Public Property FchVtoPago As String
        Public Property MonId As String
        ''' <summary>
        ''' MonCotiz is the exchange rate of MonId against the local currency.
        ''' </summary>
        Public Property MonCotiz As Double
        ''' <summary>
        ''' CbtesAsoc links a voucher to earlier ones, each identified by Tipo, PtoVta and Nro.
        ''' </summary>
        Public Property CbtesAsoc As CbteAsoc()
        ''' <summary>
        ''' Leaving this Nothing drops the Iva element from the request, since XmlSerializer skips
        ''' null arrays.
        ''' </summary>
        Public Property Iva As AlicIva()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class CbteAsoc
        Public Property Tipo As Integer
        Public Property PtoVta As Integer
        Public Property Nro As Long
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class AlicIva
        Public Property Id As Integer
        ''' <summary>
        ''' BaseImp is the amount the rate applies to and Importe is the tax on it: a base of 100 at
        ''' 21 percent gives 21.
        ''' </summary>
        Public Property BaseImp As Double
        ''' <summary>
        ''' Doubles go out in round-trip form, so 0.1 + 0.2 is written as 0.30000000000000004 unless
        ''' it is rounded before assignment.
        ''' </summary>
        Public Property Importe As Double
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FECompConsultaReq
        ''' <summary>
        ''' These three fields identify one voucher for FECompConsultar.
        ''' </summary>
        Public Property CbteTipo As Integer
        Public Property CbteNro As Long
        Public Property PtoVta As Integer
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FECAEResponse
        ''' <summary>
        ''' FeCabResp.Resultado gives the outcome of the request as a whole.
        ''' </summary>
        Public Property FeCabResp As FECAECabResponse
        ''' <summary>
        ''' Per-voucher results, each with its own Resultado, CAE and CAEFchVto.
        ''' </summary>
        Public Property FeDetResp As FECAEDetResponse()
        ''' <summary>
        ''' Events are service notices, apart from Errors, which report a rejected request.
        ''' </summary>
        Public Property Events As Evt()
        ''' <summary>
        ''' Errors is Nothing when the reply has no Errors element, so reading it unchecked throws
        ''' NullReferenceException.
        ''' </summary>
        Public Property Errors As Err()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FECAECabResponse
        Public Property Resultado As String
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FECAEDetResponse
        Public Property CbteDesde As Long
        Public Property CbteHasta As Long
        Public Property Resultado As String
        ''' <summary>
        ''' Observaciones explain a voucher's Resultado, each as a Code and a Msg.
        ''' </summary>
        Public Property Observaciones As Obs()
        ''' <summary>
        ''' CAE is the authorization code and CAEFchVto is its due date, both as strings.
        ''' </summary>
        Public Property CAE As String
        Public Property CAEFchVto As String
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FECompConsultaResponse
        ''' <summary>
        ''' ResultGet holds the voucher found; Errors is set instead when the lookup fails.
        ''' </summary>
        Public Property ResultGet As FECompConsResponse
        Public Property Errors As Err()
        Public Property Events As Evt()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FECompConsResponse
        Inherits FECAEDetRequest
        ''' <summary>
        ''' Because it inherits FECAEDetRequest, a consulted voucher exposes every field that was
        ''' sent, plus these results. CodAutorizacion holds the code and FchVto its due date.
        ''' </summary>
        Public Property Resultado As String
        Public Property CodAutorizacion As String
        Public Property EmisionTipo As String
        Public Property FchVto As String
        Public Property Observaciones As Obs()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FERecuperaLastCbteResponse
        Public Property PtoVta As Integer
        Public Property CbteTipo As Integer
        ''' <summary>
        ''' CbteNro is Integer while request numbers are Long; assigning it to CbteDesde widens
        ''' without a cast, even under Option Strict.
        ''' </summary>
        Public Property CbteNro As Integer
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class FEPtoVentaResponse
        ''' <summary>
        ''' Points of sale enabled for the Cuit in Auth; each Nro is a valid PtoVta.
        ''' </summary>
        Public Property ResultGet As PtoVenta()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class PtoVenta
        Public Property Nro As Integer
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class CbteTipoResponse
        Public Property ResultGet As CbteTipo()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class CbteTipo
        ''' <summary>
        ''' Id is the value the CbteTipo fields take; Desc is its readable name.
        ''' </summary>
        Public Property Id As Integer
        Public Property Desc As String
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class ConceptoTipoResponse
        Public Property ResultGet As ConceptoTipo()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class ConceptoTipo
        Public Property Id As Integer
        Public Property Desc As String
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class DocTipoResponse
        Public Property ResultGet As DocTipo()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class DocTipo
        Public Property Id As Integer
        Public Property Desc As String
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class MonedaResponse
        Public Property ResultGet As Moneda()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class Moneda
        ''' <summary>
        ''' The currency Id is a string code, unlike the numeric Ids of the other lists.
        ''' </summary>
        Public Property Id As String
        Public Property Desc As String
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class IvaTipoResponse
        Public Property ResultGet As IvaTipo()
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class IvaTipo
        Public Property Desc As String
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class OpcionalTipoResponse
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class Obs
        ''' <summary>
        ''' Obs, Err and Evt share the same shape: a numeric Code and the service's text in Msg.
        ''' </summary>
        Public Property Code As Integer
        Public Property Msg As String
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class Err
        ''' <summary>
        ''' Err entries describe why a request was refused.
        ''' </summary>
        Public Property Code As Integer
        Public Property Msg As String
    End Class

    <System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")>
    Partial Public Class Evt
        ''' <summary>
        ''' Evt entries are informational and do not by themselves mean failure.
        ''' </summary>
        Public Property Code As Integer
        Public Property Msg As String
    End Class
End Namespace
