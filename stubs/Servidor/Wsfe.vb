' Stand-in for AFIP's WSFEv1 (see Servidor.vb): the operations Sistema calls, with AFIP's parameter
' lists in AFIP's order (Sistema picks items by position), the last number per point of sale and
' voucher type, and the checks of each request before it is authorised with a CAE.
Imports <xmlns="http://ar.gov.afip.dif.FEV1/">

Module Wsfe
    ''' <summary>"pto tipo" -> último número autorizado.</summary>
    Private ultimos As New Dictionary(Of String, Long)
    ''' <summary>"pto tipo nro" -> comprobante autorizado, como lo devuelve FECompConsultar.</summary>
    Private autorizados As New Dictionary(Of String, XElement)
    Private azar As New Random()

    Function Responder(op As XElement) As XElement
        Dim r As XElement
        Dim vence As Date
        ' The Cuit in Auth is never compared with the ticket, whereas WSFEv1 rejects a request for
        ' a Cuit that the ticket does not represent; tickets also live only in memory here.
        If Not Servidor.tickets.TryGetValue(op.<Auth>.<Token>.Value & " " & op.<Auth>.<Sign>.Value, vence) OrElse vence < Now Then
            r = <r><Errors><%= Falla("Err", 600, "ValidacionDeToken: No validaron las firmas digitales") %></Errors></r>
        Else
            Select Case op.Name.LocalName
                Case "FEParamGetPtosVenta"
                    ' Always answers point of sale 4, whatever the Cuit, while WSFEv1 lists the
                    ' points of sale that the taxpayer has registered.
                    r = <r><ResultGet><PtoVenta><Nro>4</Nro><EmisionTipo>CAE</EmisionTipo><Bloqueado>N</Bloqueado></PtoVenta></ResultGet></r>
                Case "FEParamGetTiposCbte"
                    r = Lista("CbteTipo", "1 Factura A", "2 Nota de Débito A", "3 Nota de Crédito A", "6 Factura B", "7 Nota de Débito B",
                              "8 Nota de Crédito B", "4 Recibos A", "5 Notas de Venta al contado A", "9 Recibos B", "10 Notas de Venta al contado B",
                              "63 Liquidacion A", "64 Liquidacion B", "34 Cbtes. A del Anexo I, Apartado A,inc.f),R.G.Nro. 1415",
                              "35 Cbtes. B del Anexo I,Apartado A,inc. f),R.G. Nro. 1415", "39 Otros comprobantes A que cumplan con R.G.Nro. 1415",
                              "40 Otros comprobantes B que cumplan con R.G.Nro. 1415", "60 Cta de Vta y Liquido prod. A",
                              "61 Cta de Vta y Liquido prod. B", "11 Factura C", "12 Nota de Débito C", "13 Nota de Crédito C")
                Case "FEParamGetTiposConcepto"
                    r = Lista("ConceptoTipo", "1 Productos", "2 Servicios", "3 Productos y Servicios")
                Case "FEParamGetTiposDoc"
                    r = Lista("DocTipo", "80 CUIT", "86 CUIL", "87 CDI", "89 LE", "90 LC", "91 CI Extranjera", "92 en trámite",
                              "93 Acta Nacimiento", "95 CI Bs. As. RNP", "96 DNI", "94 Pasaporte", "99 Doc. (Otro)")
                Case "FEParamGetTiposMonedas"
                    r = Lista("Moneda", "PES Pesos Argentinos", "DOL Dólar Estadounidense", "060 Euro")
                Case "FEParamGetTiposIva"
                    r = Lista("IvaTipo", "3 0%", "4 10.5%", "5 21%", "6 27%", "8 5%", "9 2.5%")
                Case "FEParamGetTiposOpcional"
                    r = Lista("OpcionalTipo", "2101 Excepcion computo IVA Credito Fiscal")
                Case "FECompUltimoAutorizado"
                    r = <r><PtoVta><%= op.<PtoVta>.Value %></PtoVta><CbteTipo><%= op.<CbteTipo>.Value %></CbteTipo>
                            <CbteNro><%= Ultimo(op.<PtoVta>.Value & " " & op.<CbteTipo>.Value) %></CbteNro></r>
                Case "FECompConsultar"
                    Dim q = op.<FeCompConsReq>
                    Dim hallado As XElement = Nothing
                    If autorizados.TryGetValue(q.<PtoVta>.Value & " " & q.<CbteTipo>.Value & " " & q.<CbteNro>.Value, hallado) Then
                        r = <r><%= hallado %></r>
                    Else
                        r = <r><Errors><%= Falla("Err", 602, "No existen datos en nuestros registros para los parametros ingresados.") %></Errors></r>
                    End If
                Case "FECAESolicitar"
                    ' Only the first FECAEDetRequest is read and CantReg is always answered as 1,
                    ' while WSFEv1 authorises each detail of a batch; dates, document types and
                    ' most other fields go unchecked here.
                    r = Solicitar(op.<FeCAEReq>.<FeCabReq>.First(), op.<FeCAEReq>.<FeDetReq>.<FECAEDetRequest>.First())
                Case Else
                    Throw New Exception("Operacion desconocida: " & op.Name.LocalName)
            End Select
        End If
        Return New XElement(GetXmlNamespace() + (op.Name.LocalName & "Response"),
                            New XElement(GetXmlNamespace() + (op.Name.LocalName & "Result"), r.Elements()))
    End Function

    ''' <summary>
    ''' Autoriza el comprobante si es el próximo número, el total es neto + IVA (+ conceptos no
    ''' gravados, exentos y tributos), las alícuotas suman el neto y el IVA y, si es nota de crédito,
    ''' nombra un comprobante autorizado; si no, lo rechaza con sus observaciones.
    ''' </summary>
    Function Solicitar(cab As XElement, det As XElement) As XElement
        Dim pto = cab.<PtoVta>.Value, tipo = cab.<CbteTipo>.Value, nro = Val(det.<CbteDesde>.Value)
        Dim obs As New List(Of XElement)
        If nro <> Ultimo(pto & " " & tipo) + 1 OrElse det.<CbteHasta>.Value <> det.<CbteDesde>.Value Then
            obs.Add(Falla("Obs", 10016, "El numero o fecha del comprobante no se corresponde con el proximo a autorizar. Consultar metodo FECompUltimoAutorizado."))
        End If
        If Math.Abs(Val(det.<ImpTotal>.Value) - Val(det.<ImpNeto>.Value) - Val(det.<ImpIVA>.Value) - Val(det.<ImpTotConc>.Value) -
                    Val(det.<ImpOpEx>.Value) - Val(det.<ImpTrib>.Value)) > 0.01 Then
            obs.Add(Falla("Obs", 10048, "El campo 'Importe Total' ImpTotal, debe ser igual a la suma de ImpTotConc + ImpNeto + ImpOpEx + ImpTrib + ImpIVA."))
        End If
        Dim alicuotas = det.<Iva>.<AlicIva>
        If Math.Abs(alicuotas.Sum(Function(a) Val(a.<BaseImp>.Value)) - Val(det.<ImpNeto>.Value)) > 0.01 Then
            obs.Add(Falla("Obs", 10018, "La suma de los campos BaseImp en AlicIva debe ser igual al valor ingresado en ImpNeto."))
        End If
        If Math.Abs(alicuotas.Sum(Function(a) Val(a.<Importe>.Value)) - Val(det.<ImpIVA>.Value)) > 0.01 Then
            obs.Add(Falla("Obs", 10023, "La suma de los campos Importe en AlicIva debe ser igual al valor ingresado en ImpIVA."))
        End If
        If {"3", "8", "13"}.Contains(tipo) AndAlso Not det.<CbtesAsoc>.<CbteAsoc>.Any() Then
            obs.Add(Falla("Obs", 10151, "Para comprobantes tipo 3, 8 y 13 es obligatorio informar CbtesAsoc."))
        End If
        For Each a In det.<CbtesAsoc>.<CbteAsoc>
            If Not autorizados.ContainsKey(a.<PtoVta>.Value & " " & a.<Tipo>.Value & " " & a.<Nro>.Value) Then
                obs.Add(Falla("Obs", 10153, "El comprobante asociado " & a.<Tipo>.Value & "-" & a.<PtoVta>.Value & "-" & a.<Nro>.Value & " no existe."))
            End If
        Next
        Dim resultado = If(obs.Count = 0, "A", "R"), cae = "", vto = ""
        If resultado = "A" Then
            cae = (70000000000000L + CLng(azar.NextDouble() * 9999999999999L)).ToString()
            vto = Date.ParseExact(det.<CbteFch>.Value, "yyyyMMdd", Nothing).AddDays(10).ToString("yyyyMMdd")
            ultimos(pto & " " & tipo) = nro
            autorizados(pto & " " & tipo & " " & nro) = <ResultGet><%= det.Elements() %><Resultado>A</Resultado><CodAutorizacion><%= cae %></CodAutorizacion>
                                                            <EmisionTipo>CAE</EmisionTipo><FchVto><%= vto %></FchVto><PtoVta><%= pto %></PtoVta><CbteTipo><%= tipo %></CbteTipo></ResultGet>
        End If
        Return <r>
                   <FeCabResp><PtoVta><%= pto %></PtoVta><CbteTipo><%= tipo %></CbteTipo><FchProceso><%= Now.ToString("yyyyMMddHHmmss") %></FchProceso>
                       <CantReg>1</CantReg><Resultado><%= resultado %></Resultado><Reproceso>N</Reproceso></FeCabResp>
                   <FeDetResp>
                       <FECAEDetResponse>
                           <%= det.<Concepto> %><%= det.<DocTipo> %><%= det.<DocNro> %><%= det.<CbteDesde> %><%= det.<CbteHasta> %><%= det.<CbteFch> %>
                           <Resultado><%= resultado %></Resultado>
                           <%= If(obs.Count = 0, Nothing, <Observaciones><%= obs %></Observaciones>) %>
                           <CAE><%= cae %></CAE><CAEFchVto><%= vto %></CAEFchVto>
                       </FECAEDetResponse>
                   </FeDetResp>
               </r>
    End Function

    Function Ultimo(clave As String) As Long
        Return If(ultimos.ContainsKey(clave), ultimos(clave), 0)
    End Function

    Function Falla(tipo As String, codigo As Integer, mensaje As String) As XElement
        Return New XElement(GetXmlNamespace() + tipo, <Code><%= codigo %></Code>, <Msg><%= mensaje %></Msg>)
    End Function

    ''' <summary>Cada item es "Id Desc".</summary>
    Function Lista(tipo As String, ParamArray items As String()) As XElement
        Return <r><ResultGet><%= From i In items Select New XElement(GetXmlNamespace() + tipo,
                                     <Id><%= i.Split(" "c)(0) %></Id>, <Desc><%= i.Substring(i.IndexOf(" "c) + 1) %></Desc>) %></ResultGet></r>
    End Function
End Module
