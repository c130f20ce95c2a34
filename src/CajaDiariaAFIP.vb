' Gets a sale held on the VentaAFIP form authorised as an electronic invoice through the WSFE web
' service, stores it in an Access database, renders its QR image and prints a ticket. On Load,
' CargaDatosAB fills the combo boxes from the service's parameter lists and keeps authRequest,
' which later calls reuse. btnAceptar_Click then runs RegistrarFacturaAB, the Guardar routines,
' GuardarCodigoQR and a print handler in that order. Label24, Label25, Label26, Label32 and
' Label33 carry the invoice number, CAE, expiry and QR path between these steps. conexfac is the
' one connection that every save opens and closes.
Imports System.Globalization
Imports System.Security.Cryptography.X509Certificates
Imports System.Data.OleDb
Imports QRCoder
Imports System.Drawing.Printing.PrintPageEventArgs
Imports System.Drawing.Printing
Imports System.Text

Public Class CajaDiariaAFIP
    ''' <summary>
    ''' Single connection shared by every save routine. Each routine opens it and closes it in its
    ''' Finally, so two saves must not overlap. The Jet OleDb provider binds parameters by position,
    ''' not by their @ names.
    ''' </summary>
    Private conexfac As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Facturas.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
    ''' <summary>
    ''' Shared, so one value is seen by every instance of the form; it is written only by
    ''' SacarDigitoVerificador.
    ''' </summary>
    Public Shared digitoverificador As Integer
    ''' <summary>
    ''' Digit string the check digit is computed over; it is kept after SacarDigitoVerificador
    ''' returns.
    ''' </summary>
    Public Shared textdigitoverificador As String

    ''' <summary>
    ''' Supplies Sign, Token and certificado. CargaDatosAB reads it without a Nothing check, so it
    ''' has to be assigned before Load runs.
    ''' </summary>
    Property Login As LoginClass
    ''' <summary>
    ''' Parameter lists returned by the service. Each combo binds to the ResultGet of one of these,
    ''' so the combos show items in whatever order the service returned them.
    ''' </summary>
    Property TiposComprobantes As WSFE.CbteTipoResponse
    Property TipoConceptos As WSFE.ConceptoTipoResponse
    Property TipoDoc As WSFE.DocTipoResponse
    Property Monedas As WSFE.MonedaResponse
    Property puntosventa As WSFE.FEPtoVentaResponse
    Property TiposIVA As WSFE.IvaTipoResponse
    Property opcionales As WSFE.OpcionalTipoResponse
    ''' <summary>
    ''' Built by CargaDatosAB or CargaDatosC and reused by the register, lookup and comprobante-type
    ''' handlers, so one of the CargaDatos methods must run before any of them.
    ''' </summary>
    Property authRequest As WSFE.FEAuthRequest
    ''' <summary>
    ''' Endpoint for every service object; only the testing and production radio handlers set it.
    ''' </summary>
    Private url As String

    ''' <summary>
    ''' Loads the service parameter lists into the combos with A/B defaults and shows the next
    ''' number. All calls go through one service object that carries the client certificate. An
    ''' exception stops the loading at that step and shows a message box, leaving the later combos
    ''' unbound.
    ''' </summary>
    Function CargaDatosAB()

        Try
            ' A new auth object is built on each call, so the current Login sign and token are
            ' used whenever CargaDatos runs again.
            authRequest = New WSFE.FEAuthRequest
            authRequest.Cuit = MyCuitTX.Text
            authRequest.Sign = Login.Sign
            authRequest.Token = Login.Token
            'Creamos el servicio de facturacion
            Dim servicio = New WSFE.Service
            servicio.Url = url
            ' The client certificate from Login is attached to this proxy's HTTPS calls;
            ' getServicio does not do this, so each caller attaches it.
            servicio.ClientCertificates.Add(Login.certificado)
            'Cargamos los puntos de venta habilitado
            puntosventa = servicio.FEParamGetPtosVenta(authRequest)
            ' Assigning DataSource replaces the combo's items with the service list. The
            ' DisplayMember set in Load picks which property of each item is shown.
            ptos_venta_cm.DataSource = puntosventa.ResultGet
            TiposComprobantes = servicio.FEParamGetTiposCbte(authRequest)
            ' Binding, and the SelectedIndex change below, can raise
            ' TiposComprobantesCMB_SelectedIndexChanged, which makes its own last-number query.
            ' authRequest and url are already set by then.
            TiposComprobantesCMB.DataSource = TiposComprobantes.ResultGet
            ' Indexes 0 and 3 are positions in the list as the service returned it, chosen by the
            ' customer category on VentaAFIP. A list too short for the index makes the assignment
            ' throw.
            If VentaAFIP.ComboBox1.Text = "RESP. INSCRIPTO" Then
                TiposComprobantesCMB.SelectedIndex = 0
            Else
                TiposComprobantesCMB.SelectedIndex = 3
            End If

            'Cargamos los tipos de conceptos. 

            TipoConceptos = servicio.FEParamGetTiposConcepto(authRequest)
            TipoConcepto.DataSource = TipoConceptos.ResultGet
            TipoConcepto.SelectedIndex = 0

            'Cargamos los tipos de documentos
            TipoDoc = servicio.FEParamGetTiposDoc(authRequest)
            TipoDocCMB.DataSource = TipoDoc.ResultGet
            ' Index 9 is used for the CONS. FINAL category and index 0 for any other. Both are
            ' positions in the returned list.
            If VentaAFIP.ComboBox1.Text = "CONS. FINAL" Then
                TipoDocCMB.SelectedIndex = 9
            Else
                TipoDocCMB.SelectedIndex = 0
            End If

            'Cargamos las monedas
            Monedas = servicio.FEParamGetTiposMonedas(authRequest)
            MonedaCMB.DataSource = Monedas.ResultGet

            'Cargamos tipos iva 
            TiposIVA = servicio.FEParamGetTiposIva(authRequest)
            TipoIVACmb.DataSource = TiposIVA.ResultGet
            ' Picks the default IVA rate by its position in the returned list. CalcBtn_Click reads
            ' the description of the selected rate.
            TipoIVACmb.SelectedIndex = 2

            'Traemos el ultimo numero de factura emitido
            Dim response = servicio.FECompUltimoAutorizado(authRequest, 4, CType(TiposComprobantesCMB.SelectedItem, WSFE.CbteTipo).Id)
            NroCbteTX.Text = response.CbteNro + 1
            opcionales = servicio.FEParamGetTiposOpcional(authRequest)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same loading sequence as CargaDatosAB but for C invoices. The comprobante type is fixed at
    ''' list position 18, no default IVA rate is selected, and the document-type choice by customer
    ''' category is kept.
    ''' </summary>
    Function CargaDatosC()
        Try
            authRequest = New WSFE.FEAuthRequest
            authRequest.Cuit = MyCuitTX.Text
            authRequest.Sign = Login.Sign
            authRequest.Token = Login.Token
            'Creamos el servicio de facturacion
            Dim servicio = New WSFE.Service
            servicio.Url = url
            servicio.ClientCertificates.Add(Login.certificado)
            'Cargamos los puntos de venta habilitado
            puntosventa = servicio.FEParamGetPtosVenta(authRequest)
            ptos_venta_cm.DataSource = puntosventa.ResultGet

            'Cargamos los tipos de comprobantes 
            TiposComprobantes = servicio.FEParamGetTiposCbte(authRequest)
            TiposComprobantesCMB.DataSource = TiposComprobantes.ResultGet
            TiposComprobantesCMB.SelectedIndex = 18

            'Cargamos los tipos de conceptos. 
            TipoConceptos = servicio.FEParamGetTiposConcepto(authRequest)
            TipoConcepto.DataSource = TipoConceptos.ResultGet
            TipoConcepto.SelectedIndex = 0

            'Cargamos los tipos de documentos
            TipoDoc = servicio.FEParamGetTiposDoc(authRequest)
            TipoDocCMB.DataSource = TipoDoc.ResultGet
            If VentaAFIP.ComboBox1.Text = "CONS. FINAL" Then
                TipoDocCMB.SelectedIndex = 9
            Else
                TipoDocCMB.SelectedIndex = 0
            End If

            'Cargamos las monedas
            Monedas = servicio.FEParamGetTiposMonedas(authRequest)
            MonedaCMB.DataSource = Monedas.ResultGet

            'Cargamos tipos iva 
            TiposIVA = servicio.FEParamGetTiposIva(authRequest)
            TipoIVACmb.DataSource = TiposIVA.ResultGet

            'Traemos el ultimo numero de factura emitido
            Dim response = servicio.FECompUltimoAutorizado(authRequest, 4, CType(TiposComprobantesCMB.SelectedItem, WSFE.CbteTipo).Id)
            NroCbteTX.Text = response.CbteNro + 1
            opcionales = servicio.FEParamGetTiposOpcional(authRequest)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reloads the lists with the A/B defaults, using whichever url the radio buttons last set.
    ''' </summary>
    Private Sub CargaBtn_Click(sender As Object, e As EventArgs) Handles CargaBtn.Click
        CargaDatosAB()
    End Sub

    ''' <summary>
    ''' Copies the sale date, customer name and total from VentaAFIP, sets the combos' display
    ''' members, selects the production endpoint and loads the service lists.
    ''' </summary>
    Private Sub CajaDiariaAFIP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form horizontally over Principal, 150 pixels from the top. The Double
        ' results of the divisions are converted to Integer for the Point.
        Me.Location = New Point(Principal.Width / 2 - Width / 2, 150)
        ' The text is converted to a Date under the current culture; text that does not parse
        ' throws here.
        FechaDTP.Value = VentaAFIP.txtFecha.Text
        VtoDTP.Value = VentaAFIP.txtFecha.Text
        MyCuitTX.Text = "20111111112"
        lblNombre.Text = VentaAFIP.TextBox11.Text
        lblImporte.Text = VentaAFIP.lblTotal.Text
        ptos_venta_cm.DisplayMember = "Nro"
        TiposComprobantesCMB.DisplayMember = "Desc"
        TipoConcepto.DisplayMember = "Desc"
        TipoDocCMB.DisplayMember = "Desc"
        MonedaCMB.DisplayMember = "Desc"
        TipoIVACmb.DisplayMember = "Desc"
        ' When this changes the check state, produccion_rb_CheckedChanged sets url, which
        ' CargaDatosAB needs on the next line.
        produccion_rb.Checked = True
        CargaDatosAB()

    End Sub

    ''' <summary>
    ''' Also wired to CheckBox1, but only VtoCB's state decides whether the due-date picker is
    ''' enabled.
    ''' </summary>
    Private Sub VtoCB_CheckedChanged(sender As Object, e As EventArgs) Handles VtoCB.CheckedChanged, CheckBox1.CheckedChanged
        VtoDTP.Enabled = VtoCB.Checked
    End Sub

    ''' <summary>
    ''' Splits an amount into net and IVA using the rate parsed from the selected IVA description.
    ''' With NetoRB checked it works forward from NetoTX; otherwise it works backward from TotalTx.
    ''' </summary>
    Private Sub CalcBtn_Click(sender As Object, e As EventArgs) Handles CalcBtn.Click
        Try

            Dim tipoIva As WSFE.IvaTipo = TipoIVACmb.SelectedItem
            Dim iva As String = tipoIva.Desc


            ' Turns the description into a number. A period becomes the culture's decimal
            ' separator and the last character is dropped. Example: '10.5%' in a culture that uses
            ' a comma becomes '10,5', which parses as 10.5.
            iva = iva.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            iva = iva.Substring(0, iva.Count - 1)
            Dim tasaIva As Decimal = Decimal.Parse(iva)

            If (NetoRB.Checked) Then
                'Calcular "Total" a partir de "Neto"
                Dim neto As Decimal = Decimal.Parse(NetoTX.Text)
                ' Forward case. Example: net 100 at a rate of 21 gives IVA 21 and a total of 121.
                Dim impIva As Decimal = neto * tasaIva / 100
                Dim total As Decimal = neto + impIva
                ImpIvaTx.Text = impIva
                TotalTx.Text = total
            Else
                'Calcular "Neto" a partir de "Total"
                Dim total As Decimal = Decimal.Parse(TotalTx.Text)
                ' Backward case, which divides by 1 plus the rate. Example: total 121 at 21 gives
                ' div 1.21, net 100 and IVA 21. When the division is not exact, the Decimal result
                ' keeps many decimal places in the boxes.
                Dim div As Decimal = 1 + (tasaIva / 100)
                Dim neto As Decimal = total / div
                Dim impIva As Decimal = total - neto
                ImpIvaTx.Text = impIva
                NetoTX.Text = neto
            End If

        Catch ex As Exception
            ' A blank or non-numeric box, or no IVA selection, ends here with the exception text.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Registers an A or B invoice without saving or printing it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        RegistrarFacturaAB()
    End Sub
    ''' <summary>
    ''' Requests one CAE for an A or B invoice. Amounts are taken from VentaAFIP's labels and text
    ''' boxes, not from NetoTX, ImpIvaTx or TotalTx on this form. On success the number, CAE, expiry
    ''' and QR path are left in Label24, Label25, Label26, Label32 and Label33, and copied to
    ''' VentaAFIP for printing. Returns True only when AFIP authorises the invoice.
    ''' </summary>
    Function RegistrarFacturaAB()
        Try
            ' getServicio returns a proxy with no certificate, so the certificate is added here
            ' before any call.
            Dim servicio = getServicio()
            servicio.ClientCertificates.Add(Login.certificado)
            ' Casts the combo selections. With nothing selected these are Nothing, and the first
            ' member access throws into the Catch.
            Dim punto As WSFE.PtoVenta = ptos_venta_cm.SelectedItem
            Dim ptoVenta As Integer = punto.Nro
            Dim tipo As WSFE.CbteTipo = TiposComprobantesCMB.SelectedItem
            Dim request As New WSFE.FECAERequest(), cabecera As New WSFE.FECAECabRequest(), det As New WSFE.FECAEDetRequest()
            ' CantReg 1, with CbteDesde equal to CbteHasta below, makes the request cover exactly
            ' one invoice.
            cabecera.CantReg = 1
            cabecera.PtoVta = ptoVenta
            cabecera.CbteTipo = tipo.Id
            request.FeCabReq = cabecera

            With det

                Dim concepto As WSFE.ConceptoTipo = TipoConcepto.SelectedItem
                .Concepto = concepto.Id

                Dim docTipo As WSFE.DocTipo = TipoDocCMB.SelectedItem
                .DocTipo = docTipo.Id
                .DocNro = VentaAFIP.TextBox12.Text
                'Traemos el ultimo numero de factura emitido
                Dim response = servicio.FECompUltimoAutorizado(authRequest, ptoVenta, tipo.Id)
                Dim NroCbte As Integer = response.CbteNro
                .CbteDesde = NroCbte + 1
                .CbteHasta = NroCbte + 1

                ' Dates are sent to the service as yyyyMMdd strings.
                .CbteFch = FechaDTP.Value.ToString("yyyyMMdd")
                ' Amounts come from VentaAFIP's text and are converted implicitly; text that is
                ' not a number throws into the Catch.
                .ImpNeto = VentaAFIP.lblNeto.Text
                .ImpIVA = VentaAFIP.lblIva.Text
                .ImpTotal = VentaAFIP.lblTotal.Text
                ' Untaxed, exempt and tribute totals are always sent as zero for A/B.
                .ImpTotConc = 0
                .ImpOpEx = 0
                .ImpTrib = 0

                ' Only RadioButton2 or RadioButton3 sends the service-period and payment-due
                ' dates, and all three equal the invoice date.
                If RadioButton2.Checked Or RadioButton3.Checked Then
                    .FchServDesde = FechaDTP.Value.ToString("yyyyMMdd")
                    .FchServHasta = FechaDTP.Value.ToString("yyyyMMdd")
                    .FchVtoPago = FechaDTP.Value.ToString("yyyyMMdd")
                End If

                Dim moneda As WSFE.Moneda = MonedaCMB.SelectedItem
                .MonId = moneda.Id
                ' The exchange rate is always 1, whatever currency MonedaCMB holds.
                .MonCotiz = 1

                ' Id 5 is paired with the 21 fields and Id 4 with the 10 fields on VentaAFIP.
                Dim iva21 As New WSFE.AlicIva
                iva21.Id = 5
                iva21.BaseImp = VentaAFIP.txtNeto21.Text
                iva21.Importe = VentaAFIP.txtIva21.Text

                Dim iva10 As New WSFE.AlicIva
                iva10.Id = 4
                iva10.BaseImp = VentaAFIP.txtNeto10.Text
                iva10.Importe = VentaAFIP.txtIva10.Text

                ' The texts are compared with 0 numerically. If both nets are positive, two IVA
                ' entries are sent; if only the 21 net is positive, one is sent. Otherwise the 10
                ' entry alone is sent, even when its net is zero too.
                If VentaAFIP.txtNeto21.Text > 0 And VentaAFIP.txtNeto10.Text > 0 Then
                    .Iva = {iva21, iva10}

                ElseIf VentaAFIP.txtNeto21.Text > 0 Then
                    .Iva = {iva21}
                Else
                    .Iva = {iva10}
                End If

            End With
            request.FeDetReq = {det}
            ' A single call submits the request. The response holds a header result, one detail
            ' per invoice, and optional observations, errors and events.
            Dim response1 As WSFE.FECAEResponse = servicio.FECAESolicitar(authRequest, request)
            ' The result text is built before the header result is checked, so Resultado shows it
            ' even for a rejected invoice.
            Dim textoResultado As String = "Estado: " & response1.FeCabResp.Resultado & vbCrLf
            textoResultado &= "Estado Esp: " & response1.FeDetResp(0).Resultado
            textoResultado &= vbCrLf
            textoResultado &= "CAE: " & response1.FeDetResp(0).CAE
            textoResultado &= vbCrLf
            textoResultado &= "Vto: " & response1.FeDetResp(0).CAEFchVto
            textoResultado &= vbCrLf
            textoResultado &= "Desde-Hasta: " & response1.FeDetResp(0).CbteDesde & "-" & response1.FeDetResp(0).CbteHasta
            textoResultado &= vbCrLf
            Label24.Text = response1.FeDetResp(0).CbteDesde
            Label25.Text = response1.FeDetResp(0).CAE
            Label26.Text = response1.FeDetResp(0).CAEFchVto
            ' CAEFchVto arrives as yyyyMMdd. Mid from position 7 gives the day, 5 for 2 gives the
            ' month and 1 for 4 gives the year. They are joined as dd/MM/yyyy into Label32, which
            ' GuardarFacturaA and B store as vto.
            Dim dia = Mid((response1.FeDetResp(0).CAEFchVto), 7, 8)
            Dim mes = Mid((response1.FeDetResp(0).CAEFchVto), 5, 2)
            Dim año = Mid((response1.FeDetResp(0).CAEFchVto), 1, 4)
            Label32.Text = dia & "/" & mes & "/" & año


            ' Observations, errors and events are each optional and skipped when Nothing. Each
            ' appended line carries its code and message.
            If Not response1.FeDetResp(0).Observaciones Is Nothing Then
                For Each obs As WSFE.Obs In response1.FeDetResp(0).Observaciones
                    textoResultado &= (String.Format("Obs: {0} ({1})", obs.Msg, obs.Code)) & vbCrLf
                Next
            End If

            If Not response1.Errors Is Nothing Then
                For Each item As WSFE.Err In response1.Errors
                    textoResultado &= String.Format("Er: {0}: {1}", item.Code, item.Msg) & vbCrLf
                Next
            End If

            If Not response1.Events Is Nothing Then
                For Each item As WSFE.Evt In response1.Events
                    textoResultado &= String.Format("Ev: {0}: {1}", item.Code, item.Msg) & vbCrLf
                Next
            End If
            Resultado.Text = textoResultado
            ' A rejected invoice is not copied to VentaAFIP: the Catch shows the result with AFIP's
            ' errors.
            If response1.FeCabResp.Resultado <> "A" Then Throw New Exception("AFIP NO AUTORIZO LA FACTURA")
            ' The QR folder is chosen by customer category, the same test btnAceptar_Click uses to
            ' pick A or B. The file is named after the invoice number.
            If VentaAFIP.ComboBox1.Text = "RESP. INSCRIPTO" Then
                Label33.Text = "\\SERVIDOR\AB.Net\codigoqr\qrfa\" & Label24.Text & ".png"
            Else
                Label33.Text = "\\SERVIDOR\AB.Net\codigoqr\qrfb\" & Label24.Text & ".png"
            End If

            ' txtRemito gets the number left-padded to eight digits, so 42 becomes 00000042. The
            ' print handlers show it after a fixed point-of-sale prefix.
            VentaAFIP.txtRemito.Text = Label24.Text.PadLeft(8, "0")
            VentaAFIP.txtNum.Text = Label24.Text
            VentaAFIP.txtCae.Text = Label25.Text
            VentaAFIP.txtVtoCae.Text = Label26.Text
            VentaAFIP.txtQR.Text = Label33.Text
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox(Resultado.Text)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Requests a CAE for a C invoice without IVA. The net and the total are both VentaAFIP's
    ''' total, and no IVA entries are sent. The labels and VentaAFIP fields are filled whatever the
    ''' header result is, and the full result text is shown at the end.
    ''' </summary>
    Function RegistrarFacturaC()
        Try
            Dim servicio = getServicio()
            servicio.ClientCertificates.Add(Login.certificado)
            Dim punto As WSFE.PtoVenta = ptos_venta_cm.SelectedItem
            Dim ptoVenta As Integer = punto.Nro
            Dim tipo As WSFE.CbteTipo = TiposComprobantesCMB.SelectedItem
            Dim request As New WSFE.FECAERequest(), cabecera As New WSFE.FECAECabRequest(), det As New WSFE.FECAEDetRequest()
            cabecera.CantReg = 1
            cabecera.PtoVta = ptoVenta
            cabecera.CbteTipo = tipo.Id
            request.FeCabReq = cabecera
            With det
                Dim concepto As WSFE.ConceptoTipo = TipoConcepto.SelectedItem
                .Concepto = concepto.Id

                Dim docTipo As WSFE.DocTipo = TipoDocCMB.SelectedItem
                .DocTipo = docTipo.Id
                .DocNro = VentaAFIP.TextBox12.Text

                'Traemos el ultimo numero de factura emitido
                Dim response = servicio.FECompUltimoAutorizado(authRequest, ptoVenta, tipo.Id)
                Dim NroCbte As Integer = response.CbteNro
                .CbteDesde = NroCbte + 1
                .CbteHasta = NroCbte + 1

                .CbteFch = FechaDTP.Value.ToString("yyyyMMdd")
                ' A C invoice sends the whole total as net, with IVA zero.
                .ImpNeto = VentaAFIP.lblTotal.Text
                .ImpIVA = 0
                .ImpTotal = VentaAFIP.lblTotal.Text
                .ImpTotConc = 0
                .ImpOpEx = 0
                .ImpTrib = 0

                If RadioButton2.Checked Or RadioButton3.Checked Then
                    .FchServDesde = FechaDTP.Value.ToString("yyyyMMdd")
                    .FchServHasta = FechaDTP.Value.ToString("yyyyMMdd")
                    .FchVtoPago = FechaDTP.Value.ToString("yyyyMMdd")
                End If

                Dim moneda As WSFE.Moneda = MonedaCMB.SelectedItem
                .MonId = moneda.Id
                .MonCotiz = 1


            End With

            request.FeDetReq = {det}
            Dim response1 As WSFE.FECAEResponse = servicio.FECAESolicitar(authRequest, request)

            Dim textoResultado As String = "Estado: " & response1.FeCabResp.Resultado & vbCrLf
            textoResultado &= "Estado Esp: " & response1.FeDetResp(0).Resultado
            textoResultado &= vbCrLf
            textoResultado &= "CAE: " & response1.FeDetResp(0).CAE
            textoResultado &= vbCrLf
            textoResultado &= "Vto: " & response1.FeDetResp(0).CAEFchVto
            textoResultado &= vbCrLf
            textoResultado &= "Desde-Hasta: " & response1.FeDetResp(0).CbteDesde & "-" & response1.FeDetResp(0).CbteHasta
            textoResultado &= vbCrLf
            Label24.Text = response1.FeDetResp(0).CbteDesde
            Label25.Text = response1.FeDetResp(0).CAE
            Label26.Text = response1.FeDetResp(0).CAEFchVto
            VentaAFIP.txtVtoCae.Text = Label26.Text
            Dim dia = Mid((response1.FeDetResp(0).CAEFchVto), 7, 8)
            Dim mes = Mid((response1.FeDetResp(0).CAEFchVto), 5, 2)
            Dim año = Mid((response1.FeDetResp(0).CAEFchVto), 1, 4)
            Label32.Text = dia & "/" & mes & "/" & año


            If Not response1.FeDetResp(0).Observaciones Is Nothing Then
                For Each obs As WSFE.Obs In response1.FeDetResp(0).Observaciones
                    textoResultado &= (String.Format("Obs: {0} ({1})", obs.Msg, obs.Code)) & vbCrLf
                Next
            End If

            If Not response1.Errors Is Nothing Then
                For Each item As WSFE.Err In response1.Errors
                    textoResultado &= String.Format("Er: {0}: {1}", item.Code, item.Msg) & vbCrLf
                Next
            End If

            If Not response1.Events Is Nothing Then
                For Each item As WSFE.Evt In response1.Events
                    textoResultado &= String.Format("Ev: {0}: {1}", item.Code, item.Msg) & vbCrLf
                Next
            End If
            Resultado.Text = textoResultado
            ' C invoices use the root of the QR folder instead of an A or B subfolder; txtRemito
            ' is not updated here.
            Label33.Text = "\\Servidor\AB.Net\codigoqr\" & Label24.Text & ".png"

            VentaAFIP.txtNum.Text = Label24.Text
            VentaAFIP.txtCae.Text = Label25.Text
            VentaAFIP.txtVtoCae.Text = Label26.Text
            VentaAFIP.txtQR.Text = Label33.Text

            MsgBox(textoResultado)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Recovers the latest authorised invoice for the selected point and type. Its number comes
    ''' from FECompUltimoAutorizado and its other data from FECompConsultar. VentaAFIP then receives
    ''' the same fields RegistrarFacturaAB sets.
    ''' </summary>
    Function BuscarUltimo()
        Try
            Dim servicio = getServicio()
            servicio.ClientCertificates.Add(Login.certificado)
            Dim punto As WSFE.PtoVenta = ptos_venta_cm.SelectedItem
            Dim ptoVenta As Integer = punto.Nro
            Dim tipo As WSFE.CbteTipo = TiposComprobantesCMB.SelectedItem
            Dim resp As WSFE.FERecuperaLastCbteResponse = servicio.FECompUltimoAutorizado(authRequest, ptoVenta, tipo.Id)
            ' The query is built from the last-number response itself, so it asks for that exact
            ' invoice.
            Dim consulta = New WSFE.FECompConsultaReq()
            consulta.CbteNro = resp.CbteNro
            consulta.CbteTipo = resp.CbteTipo
            consulta.PtoVta = resp.PtoVta
            Dim response1 As WSFE.FECompConsultaResponse = servicio.FECompConsultar(authRequest, consulta)

            ' mostrar fills Label25, Label26, Label32 and Label27 only when a result exists.
            ' Otherwise those labels keep their earlier values, which are then copied to
            ' VentaAFIP.
            mostrar(response1)
            Label24.Text = resp.CbteNro
            ' Label33 changes only when the combo text is exactly one of these two descriptions;
            ' for any other type it keeps its previous path.
            If TiposComprobantesCMB.Text = "Factura A" Then
                Label33.Text = "\\Servidor\AB.Net\codigoqr\qrfa\" & Label24.Text & ".png"
            End If
            If TiposComprobantesCMB.Text = "Factura B" Then
                Label33.Text = "\\Servidor\AB.Net\codigoqr\qrfb\" & Label24.Text & ".png"
            End If

            VentaAFIP.txtRemito.Text = Label24.Text.PadLeft(8, "0")
            VentaAFIP.txtNum.Text = Label24.Text
            VentaAFIP.txtCae.Text = Label25.Text
            VentaAFIP.txtVtoCae.Text = Label26.Text
            VentaAFIP.txtQR.Text = Label33.Text

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        BuscarUltimo()
    End Sub
    ''' <summary>
    ''' Writes a consult response into Resultado and the labels. When ResultGet is missing, the text
    ''' says no earlier invoice exists and only errors and events are added.
    ''' </summary>
    Private Sub mostrar(respuesta As WSFE.FECompConsultaResponse)
        Dim response1 As WSFE.FECompConsResponse = respuesta.ResultGet
        Dim textoResultado As String = ""
        If (response1 IsNot Nothing) Then

            textoResultado = "Estado: " & response1.Resultado & vbCrLf
            'Generamos la cadena resultado y lo mostramos en el TextBox de resultado. 


            textoResultado &= "CAE: " & response1.CodAutorizacion
            textoResultado &= vbCrLf
            textoResultado &= "Vto: " & response1.FchVto
            textoResultado &= vbCrLf
            textoResultado &= "Desde-Hasta: " & response1.CbteDesde & "-" & response1.CbteHasta
            textoResultado &= vbCrLf
            textoResultado &= "Para: " & response1.DocNro
            textoResultado &= vbCrLf
            textoResultado &= "Tipo Emision: " & response1.EmisionTipo
            textoResultado &= vbCrLf
            textoResultado &= "Total: " & response1.ImpTotal
            textoResultado &= vbCrLf
            Label25.Text = response1.CodAutorizacion
            Label26.Text = response1.FchVto
            ' Same yyyyMMdd to dd/MM/yyyy split as for CAEFchVto.
            Dim dia = Mid((response1.FchVto), 7, 8)
            Dim mes = Mid((response1.FchVto), 5, 2)
            Dim año = Mid((response1.FchVto), 1, 4)
            Label32.Text = dia & "/" & mes & "/" & año
            ' Label27 holds the receiver's document number; none of the save routines read it.
            Label27.Text = response1.DocNro

            If Not response1.Observaciones Is Nothing Then
                For Each obs As WSFE.Obs In response1.Observaciones
                    textoResultado += (String.Format("Obs: {0} ({1})", obs.Msg, obs.Code)) & vbCrLf
                Next
            End If
        Else
            textoResultado = "No hay ninguno anterior"
        End If


        ' Errors and events belong to the outer response, not to ResultGet, so they are listed
        ' even when no invoice was found. Here each line starts with the line break instead of
        ' ending with it.
        If Not respuesta.Errors Is Nothing Then
            For Each item As WSFE.Err In respuesta.Errors
                textoResultado += vbCrLf & String.Format("Er: {0}: {1}", item.Code, item.Msg)
            Next
        End If

        If Not respuesta.Events Is Nothing Then
            For Each item As WSFE.Evt In respuesta.Events
                textoResultado += vbCrLf & String.Format("Ev: {0}: {1}", item.Code, item.Msg)

            Next

        End If

        Resultado.Text = textoResultado
    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck, as does the production handler, so whichever of the two runs
    ''' last decides url for the next service object.
    ''' </summary>
    Private Sub testing_rb_CheckedChanged(sender As Object, e As EventArgs) Handles testing_rb.CheckedChanged
        url = My.Settings.WSFETesting
    End Sub

    Private Sub produccion_rb_CheckedChanged(sender As Object, e As EventArgs) Handles produccion_rb.CheckedChanged
        url = My.Settings.WSFEProduccion
    End Sub
    ''' <summary>
    ''' Creates a new proxy on each call, carrying only the current url. No certificate is attached,
    ''' so callers that need one add Login.certificado themselves.
    ''' </summary>
    Private Function getServicio() As WSFE.Service
        Dim servicio = New WSFE.Service
        servicio.Url = url
        Return servicio
    End Function

    ''' <summary>
    ''' Opens the default browser on a public CUIT lookup page for the number in DocTX; the text is
    ''' put into the address as typed.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Process.Start(String.Format("https://www.cuitonline.com/detalle/{0}/", DocTX.Text))
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

    End Sub

    ''' <summary>
    ''' Refreshes the next-number preview whenever the type changes, including when binding selects
    ''' the first item. It uses point of sale 4 and a proxy from getServicio that has no client
    ''' certificate.
    ''' </summary>
    Private Sub TiposComprobantesCMB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TiposComprobantesCMB.SelectedIndexChanged
        Dim tipo As WSFE.CbteTipo = TiposComprobantesCMB.SelectedItem
        Dim respNro = getServicio.FECompUltimoAutorizado(authRequest, 4, tipo.Id)
        Dim cbte As Integer = respNro.CbteNro
        NroCbteTX.Text = cbte + 1
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    Function GuardarCodigoBarra()
    End Function

    ''' <summary>
    ''' Writes the number in Label24 into nro1 of the consultas table. The UPDATE has no WHERE
    ''' clause, so it sets every row. On success it closes this form, but the caller keeps running
    ''' after Close returns.
    ''' </summary>
    Function GuardarNumeroFactura()
        Try
            conexfac.Open()
            Dim sqlquery As String = "UPDATE consultas set nro1=@nro1"
            Dim cmd As New OleDbCommand(sqlquery, conexfac)
            cmd.Parameters.AddWithValue("@nro1", Label24.Text)
            ' ExecuteScalar runs the UPDATE. With no result set it returns Nothing, which becomes
            ' 0 in valor.
            Dim valor As Integer = cmd.ExecuteScalar
            Me.Close()
        Catch ex As Exception
            MsgBox("NO SE PUDO GUARDAR NUMERO DE FACTURA ELECTRONICA")
        Finally
            ' Close runs on every path, and closing an already closed connection does nothing.
            conexfac.Close()
        End Try
    End Function

    ''' <summary>
    ''' Inserts one remitos row for an A invoice from VentaAFIP's customer and amount fields and the
    ''' labels filled by RegistrarFacturaAB. It returns True on success. On failure it shows a
    ''' message and returns False, which stops btnAceptar_Click.
    ''' </summary>
    Function GuardarFacturaA()

        Try
            conexfac.Open()
            ' Jet matches these parameters by position, so the AddWithValue calls below must
            ' follow the column order of this list.
            Dim sqlquery As String = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,ciudad,provincia,mes,operacion,dolar,fecha,total,neto,iva,neto10,iva10,neto21,iva21,nro,cae,vto,tipocomp,nroletra,letletra,codigoqr,letranro) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@ciudad,@provincia,@mes,@operacion,@dolar,@fecha,@total,@neto,@iva,@neto10,@iva10,@neto21,@iva21,@nro,@cae,@vto,@tipocomp,@nroletra,@letletra,@codigoqr,@letranro)"
            Dim cmd As New OleDbCommand(sqlquery, conexfac)
            cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
            cmd.Parameters.AddWithValue("@razonsoc", VentaAFIP.TextBox11.Text)
            cmd.Parameters.AddWithValue("@cuit", VentaAFIP.TextBox12.Text)
            cmd.Parameters.AddWithValue("@tipoiva", VentaAFIP.ComboBox1.Text)
            cmd.Parameters.AddWithValue("@domicilio", VentaAFIP.TextBox13.Text)
            cmd.Parameters.AddWithValue("@ciudad", VentaAFIP.TextBox14.Text)
            cmd.Parameters.AddWithValue("@provincia", VentaAFIP.TextBox15.Text)
            ' txtFecha is converted to a Date in the current culture, and mes stores that month's
            ' full name in the current culture's language.
            Dim mes As Date = VentaAFIP.txtFecha.Text
            cmd.Parameters.AddWithValue("@mes", Format(mes, "MMMM"))
            cmd.Parameters.AddWithValue("@operacion", VentaAFIP.Label8.Text)
            cmd.Parameters.AddWithValue("@dolar", 0)
            cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)
            cmd.Parameters.AddWithValue("@total", VentaAFIP.lblTotal.Text)
            cmd.Parameters.AddWithValue("@neto", VentaAFIP.lblNeto.Text)
            cmd.Parameters.AddWithValue("@iva", VentaAFIP.lblIva.Text)
            cmd.Parameters.AddWithValue("@neto10", VentaAFIP.txtNeto10.Text)
            cmd.Parameters.AddWithValue("@iva10", VentaAFIP.txtIva10.Text)
            cmd.Parameters.AddWithValue("@neto21", VentaAFIP.txtNeto21.Text)
            cmd.Parameters.AddWithValue("@iva21", VentaAFIP.txtIva21.Text)
            cmd.Parameters.AddWithValue("@nro", Label24.Text)
            cmd.Parameters.AddWithValue("@cae", Label25.Text)
            ' vto stores the dd/MM/yyyy form from Label32, not the raw yyyyMMdd value in Label26.
            cmd.Parameters.AddWithValue("@vto", Label32.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "Factura A")
            ' nroletra is the number padded to eight digits, and letranro puts the letter in
            ' front: 42 gives 00000042 and A00000042.
            cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
            cmd.Parameters.AddWithValue("@letletra", "A")
            cmd.Parameters.AddWithValue("@codigoqr", Label33.Text)
            cmd.Parameters.AddWithValue("@letranro", "A" & Label24.Text.PadLeft(8, "0"))
            Dim valor As Integer = cmd.ExecuteScalar
            Return True
        Catch ex As Exception
            MsgBox("NO SE PUDO GENERAR LA FACTURA 'A' ELECTRONICA")
            Return False
        Finally
            conexfac.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same insert as GuardarFacturaA, with tipocomp, letletra and the letranro prefix set to B;
    ''' the failure message names B.
    ''' </summary>
    Function GuardarFacturaB()

        Try
            conexfac.Open()
            Dim sqlquery As String = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,ciudad,provincia,mes,operacion,dolar,fecha,total,neto,iva,neto10,iva10,neto21,iva21,nro,cae,vto,tipocomp,nroletra,letletra,codigoqr,letranro) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@ciudad,@provincia,@mes,@operacion,@dolar,@fecha,@total,@neto,@iva,@neto10,@iva10,@neto21,@iva21,@nro,@cae,@vto,@tipocomp,@nroletra,@letletra,@codigoqr,@letranro)"
            Dim cmd As New OleDbCommand(sqlquery, conexfac)
            cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
            cmd.Parameters.AddWithValue("@razonsoc", VentaAFIP.TextBox11.Text)
            cmd.Parameters.AddWithValue("@cuit", VentaAFIP.TextBox12.Text)
            cmd.Parameters.AddWithValue("@tipoiva", VentaAFIP.ComboBox1.Text)
            cmd.Parameters.AddWithValue("@domicilio", VentaAFIP.TextBox13.Text)
            cmd.Parameters.AddWithValue("@ciudad", VentaAFIP.TextBox14.Text)
            cmd.Parameters.AddWithValue("@provincia", VentaAFIP.TextBox15.Text)
            Dim mes As Date = VentaAFIP.txtFecha.Text
            cmd.Parameters.AddWithValue("@mes", Format(mes, "MMMM"))
            cmd.Parameters.AddWithValue("@operacion", VentaAFIP.Label8.Text)
            cmd.Parameters.AddWithValue("@dolar", 0)
            cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)
            cmd.Parameters.AddWithValue("@total", VentaAFIP.lblTotal.Text)
            cmd.Parameters.AddWithValue("@neto", VentaAFIP.lblNeto.Text)
            cmd.Parameters.AddWithValue("@iva", VentaAFIP.lblIva.Text)
            cmd.Parameters.AddWithValue("@neto10", VentaAFIP.txtNeto10.Text)
            cmd.Parameters.AddWithValue("@iva10", VentaAFIP.txtIva10.Text)
            cmd.Parameters.AddWithValue("@neto21", VentaAFIP.txtNeto21.Text)
            cmd.Parameters.AddWithValue("@iva21", VentaAFIP.txtIva21.Text)
            cmd.Parameters.AddWithValue("@nro", Label24.Text)
            cmd.Parameters.AddWithValue("@cae", Label25.Text)
            cmd.Parameters.AddWithValue("@vto", Label32.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "Factura B")
            cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
            cmd.Parameters.AddWithValue("@letletra", "B")
            cmd.Parameters.AddWithValue("@codigoqr", Label33.Text)
            cmd.Parameters.AddWithValue("@letranro", "B" & Label24.Text.PadLeft(8, "0"))
            Dim valor As Integer = cmd.ExecuteScalar
            Return True
        Catch ex As Exception
            MsgBox("NO SE PUDO GENERAR LA FACTURA 'B' ELECTRONICA")
            Return False
        Finally
            conexfac.Close()
        End Try
    End Function

    ''' <summary>
    ''' C variant. The column list drops dolar and the per-rate net and IVA columns, and a failure
    ''' is signalled only by the message box.
    ''' </summary>
    Function GuardarFacturaC()

        Try
            conexfac.Open()
            Dim sqlquery As String = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,ciudad,provincia,mes,operacion,fecha,total,neto,iva,nro,cae,vto,tipocomp,nroletra,letletra,codigoqr,letranro) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@ciudad,@provincia,@mes,@operacion,@fecha,@total,@neto,@iva,@nro,@cae,@vto,@tipocomp,@nroletra,@letletra,@codigoqr,@letranro)"
            Dim cmd As New OleDbCommand(sqlquery, conexfac)
            cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
            cmd.Parameters.AddWithValue("@razonsoc", VentaAFIP.TextBox11.Text)
            cmd.Parameters.AddWithValue("@cuit", VentaAFIP.TextBox12.Text)
            cmd.Parameters.AddWithValue("@tipoiva", VentaAFIP.ComboBox1.Text)
            cmd.Parameters.AddWithValue("@domicilio", VentaAFIP.TextBox13.Text)
            cmd.Parameters.AddWithValue("@ciudad", VentaAFIP.TextBox14.Text)
            cmd.Parameters.AddWithValue("@provincia", VentaAFIP.TextBox15.Text)
            Dim mes As Date = VentaAFIP.txtFecha.Text
            cmd.Parameters.AddWithValue("@mes", Format(mes, "MMMM"))
            cmd.Parameters.AddWithValue("@operacion", VentaAFIP.Label8.Text)
            cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)
            cmd.Parameters.AddWithValue("@total", VentaAFIP.lblTotal.Text)
            cmd.Parameters.AddWithValue("@neto", VentaAFIP.lblNeto.Text)
            cmd.Parameters.AddWithValue("@iva", VentaAFIP.lblIva.Text)
            cmd.Parameters.AddWithValue("@nro", Label24.Text)
            cmd.Parameters.AddWithValue("@cae", Label25.Text)
            cmd.Parameters.AddWithValue("@vto", Label32.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "Factura C")
            cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
            cmd.Parameters.AddWithValue("@letletra", "C")
            cmd.Parameters.AddWithValue("@codigoqr", Label33.Text)
            cmd.Parameters.AddWithValue("@letranro", "C" & Label24.Text.PadLeft(8, "0"))

            Dim valor As Integer = cmd.ExecuteScalar

        Catch ex As Exception
            MsgBox("NO SE PUDO GENERAR LA FACTURA 'C' ELECTRONICA")
        Finally
            conexfac.Close()
        End Try
    End Function

    ''' <summary>
    ''' Inserts one articulos row for each filled line of VentaAFIP.DataGridView2. It scans rows 0
    ''' to 49 and skips rows whose first cell is empty. The connection is opened and closed around
    ''' each insert, and rows inserted before a failure stay in the table.
    ''' </summary>
    Function GuardarFacturaAArticulos()
        Try
            For i = 0 To 49 Step 1
                ' The <> "" test treats a cell holding Nothing as empty too. The grid must have at
                ' least 50 rows; otherwise Rows(i) throws and the Catch ends the loop.
                If VentaAFIP.DataGridView2.Rows(i).Cells(0).Value <> "" Then
                    conexfac.Open()
                    Dim sqlquery As String = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tributo,tributototal,rubro,codbarra,tipocomp,estado,codcli,letranro) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tributo,@tributototal,@rubro,@codbarra,@tipocomp,@estado,@codcli,@letranro)"
                    Dim cmd As New OleDbCommand(sqlquery, conexfac)
                    cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
                    cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)
                    ' hora is the time of saving, read again for each row.
                    cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmd.Parameters.AddWithValue("@dolar", 0)
                    ' renglon is the grid position plus one, so skipped empty rows leave gaps in
                    ' the numbering.
                    cmd.Parameters.AddWithValue("@renglon", i + 1)
                    cmd.Parameters.AddWithValue("@codigo", VentaAFIP.DataGridView2.Rows(i).Cells(0).Value)
                    cmd.Parameters.AddWithValue("@descripcion", VentaAFIP.DataGridView2.Rows(i).Cells(1).Value)
                    cmd.Parameters.AddWithValue("@cantidad", VentaAFIP.DataGridView2.Rows(i).Cells(2).Value)
                    cmd.Parameters.AddWithValue("@unitario", VentaAFIP.DataGridView2.Rows(i).Cells(3).Value)
                    cmd.Parameters.AddWithValue("@total", VentaAFIP.DataGridView2.Rows(i).Cells(4).Value)
                    cmd.Parameters.AddWithValue("@iva", VentaAFIP.DataGridView2.Rows(i).Cells(5).Value)
                    cmd.Parameters.AddWithValue("@neto", VentaAFIP.DataGridView2.Rows(i).Cells(6).Value)
                    cmd.Parameters.AddWithValue("@tasaiva", VentaAFIP.DataGridView2.Rows(i).Cells(7).Value)
                    cmd.Parameters.AddWithValue("@totalneto", VentaAFIP.DataGridView2.Rows(i).Cells(8).Value)
                    ' Cell 10 goes to tributo and cell 9 goes to tributototal.
                    cmd.Parameters.AddWithValue("@tributo", VentaAFIP.DataGridView2.Rows(i).Cells(10).Value)
                    cmd.Parameters.AddWithValue("@tributototal", VentaAFIP.DataGridView2.Rows(i).Cells(9).Value)
                    cmd.Parameters.AddWithValue("@rubro", VentaAFIP.DataGridView2.Rows(i).Cells(11).Value)
                    cmd.Parameters.AddWithValue("@codbarra", VentaAFIP.DataGridView2.Rows(i).Cells(12).Value)
                    cmd.Parameters.AddWithValue("@tipocomp", "Factura A")
                    cmd.Parameters.AddWithValue("@estado", "Emitido")
                    cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
                    cmd.Parameters.AddWithValue("@letranro", "A" & Label24.Text.PadLeft(8, "0"))
                    Dim valor As Integer = cmd.ExecuteScalar
                    conexfac.Close()
                End If
            Next
        Catch ex As Exception
            MsgBox("NO SE PUDO GUARDAR LOS ARTICULOS DE LA FACTURA 'A' ELECTRONICA")
        Finally
            ' This Close covers an insert that failed between Open and the in-loop Close.
            conexfac.Close()
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' B variant of GuardarFacturaAArticulos; only tipocomp, the letranro prefix and the failure
    ''' message differ.
    ''' </summary>
    Function GuardarFacturaBArticulos()
        Try
            For i = 0 To 49 Step 1
                If VentaAFIP.DataGridView2.Rows(i).Cells(0).Value <> "" Then
                    conexfac.Open()
                    Dim sqlquery As String = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tributo,tributototal,rubro,codbarra,tipocomp,estado,codcli,letranro) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tributo,@tributototal,@rubro,@codbarra,@tipocomp,@estado,@codcli,@letranro)"
                    Dim cmd As New OleDbCommand(sqlquery, conexfac)
                    cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
                    cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)
                    cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmd.Parameters.AddWithValue("@dolar", 0)
                    cmd.Parameters.AddWithValue("@renglon", i + 1)
                    cmd.Parameters.AddWithValue("@codigo", VentaAFIP.DataGridView2.Rows(i).Cells(0).Value)
                    cmd.Parameters.AddWithValue("@descripcion", VentaAFIP.DataGridView2.Rows(i).Cells(1).Value)
                    cmd.Parameters.AddWithValue("@cantidad", VentaAFIP.DataGridView2.Rows(i).Cells(2).Value)
                    cmd.Parameters.AddWithValue("@unitario", VentaAFIP.DataGridView2.Rows(i).Cells(3).Value)
                    cmd.Parameters.AddWithValue("@total", VentaAFIP.DataGridView2.Rows(i).Cells(4).Value)
                    cmd.Parameters.AddWithValue("@iva", VentaAFIP.DataGridView2.Rows(i).Cells(5).Value)
                    cmd.Parameters.AddWithValue("@neto", VentaAFIP.DataGridView2.Rows(i).Cells(6).Value)
                    cmd.Parameters.AddWithValue("@tasaiva", VentaAFIP.DataGridView2.Rows(i).Cells(7).Value)
                    cmd.Parameters.AddWithValue("@totalneto", VentaAFIP.DataGridView2.Rows(i).Cells(8).Value)
                    cmd.Parameters.AddWithValue("@tributo", VentaAFIP.DataGridView2.Rows(i).Cells(10).Value)
                    cmd.Parameters.AddWithValue("@tributototal", VentaAFIP.DataGridView2.Rows(i).Cells(9).Value)
                    cmd.Parameters.AddWithValue("@rubro", VentaAFIP.DataGridView2.Rows(i).Cells(11).Value)
                    cmd.Parameters.AddWithValue("@codbarra", VentaAFIP.DataGridView2.Rows(i).Cells(12).Value)
                    cmd.Parameters.AddWithValue("@tipocomp", "Factura B")
                    cmd.Parameters.AddWithValue("@estado", "Emitido")
                    cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
                    cmd.Parameters.AddWithValue("@letranro", "B" & Label24.Text.PadLeft(8, "0"))
                    Dim valor As Integer = cmd.ExecuteScalar

                    conexfac.Close()
                End If
            Next
        Catch ex As Exception
            MsgBox("NO SE PUDO GUARDAR LOS ARTICULOS DE LA FACTURA 'B' ELECTRONICA")
        Finally
            conexfac.Close()
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' C variant. It has no tributo, rubro or codbarra columns, and it stores dolar as 1 instead of
    ''' 0.
    ''' </summary>
    Function GuardarFacturaCArticulos()
        Try
            For i = 0 To 49 Step 1
                If VentaAFIP.DataGridView2.Rows(i).Cells(0).Value <> "" Then
                    conexfac.Open()
                    Dim sqlquery As String = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tipocomp,estado,codcli,letranro) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tipocomp,@estado,@codcli,@letranro)"
                    Dim cmd As New OleDbCommand(sqlquery, conexfac)
                    cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
                    cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)
                    cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmd.Parameters.AddWithValue("@dolar", 1)
                    cmd.Parameters.AddWithValue("@renglon", i + 1)
                    cmd.Parameters.AddWithValue("@codigo", VentaAFIP.DataGridView2.Rows(i).Cells(0).Value)
                    cmd.Parameters.AddWithValue("@descripcion", VentaAFIP.DataGridView2.Rows(i).Cells(1).Value)
                    cmd.Parameters.AddWithValue("@cantidad", VentaAFIP.DataGridView2.Rows(i).Cells(2).Value)
                    cmd.Parameters.AddWithValue("@unitario", VentaAFIP.DataGridView2.Rows(i).Cells(3).Value)
                    cmd.Parameters.AddWithValue("@total", VentaAFIP.DataGridView2.Rows(i).Cells(4).Value)
                    cmd.Parameters.AddWithValue("@iva", VentaAFIP.DataGridView2.Rows(i).Cells(5).Value)
                    cmd.Parameters.AddWithValue("@neto", VentaAFIP.DataGridView2.Rows(i).Cells(6).Value)
                    cmd.Parameters.AddWithValue("@tasaiva", VentaAFIP.DataGridView2.Rows(i).Cells(7).Value)
                    cmd.Parameters.AddWithValue("@totalneto", VentaAFIP.DataGridView2.Rows(i).Cells(8).Value)
                    cmd.Parameters.AddWithValue("@tipocomp", "Factura C")
                    cmd.Parameters.AddWithValue("@estado", "Emitido")
                    cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
                    cmd.Parameters.AddWithValue("@letranro", "C" & Label24.Text.PadLeft(8, "0"))
                    Dim valor As Integer = cmd.ExecuteScalar

                    conexfac.Close()
                End If
            Next
        Catch ex As Exception
            MsgBox("NO SE PUDO GUARDAR LOS ARTICULOS DE LA FACTURA 'C' ELECTRONICA")
        Finally
            conexfac.Close()
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Computes a check digit over MyCuitTX, a fixed six-character segment, the CAE in Label25 and
    ''' the expiry in Label26. Digits at odd positions are summed and tripled, then the digits at
    ''' even positions are added. The result is how far the sum is from the next multiple of ten.
    ''' Example: '1234' gives (1+3)×3 = 12, plus 2+4, which is 18, so the digit is 2. A sum already
    ''' ending in 0 gives 0.
    ''' </summary>
    Function SacarDigitoVerificador()
        Dim contador As Integer
        textdigitoverificador = MyCuitTX.Text & "110003" & Label25.Text & Label26.Text
        Dim suma1 As Integer
        Dim suma2 As Integer
        suma1 = 0
        Dim i As Double
        For i = 1 To Len(textdigitoverificador) Step 2
            ' Mid returns one character, which is converted implicitly to a number; any non-digit
            ' in the string throws here.
            suma1 = suma1 + Mid(textdigitoverificador, i, 1)

        Next
        suma1 = suma1 * 3
        suma2 = 0
        For i = 2 To Len(textdigitoverificador) Step 2
            suma2 = suma2 + Mid(textdigitoverificador, i, 1)
        Next

        i = suma1 + suma2
        contador = 0
        ' Int(i / 10) * 10 equals i only when i is a multiple of ten, so the loop runs at most
        ' nine times.
        Do Until (Int(i / 10) * 10 = i)
            contador = contador + 1
            i = i + 1
        Loop
        digitoverificador = contador
        Return Nothing
    End Function

    ''' <summary>
    ''' Closes the form without registering anything.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stores the number in Label24 directly in consultas, which also closes the form on success.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        GuardarNumeroFactura()
    End Sub

    ''' <summary>
    ''' Order matters here. RegistrarFacturaAB fills Label24 (number), Label25 (CAE), Label26 and
    ''' Label32 (CAE expiry) and Label33 (QR path), and every later step reads those labels.
    ''' GuardarCodigoQR must run before printing because the print handler loads the image from
    ''' txtQR. Both branches call RegistrarFacturaAB; only the save and print routines differ by
    ''' letter. When the request fails, AFIP rejects it or the invoice row can't be saved, the
    ''' message is shown and nothing more is saved or printed.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        esperePlis.Show()
        If VentaAFIP.ComboBox1.Text = "RESP. INSCRIPTO" Then
            If Not (RegistrarFacturaAB() AndAlso GuardarFacturaA()) Then
                esperePlis.Close()
                Exit Sub
            End If
            GuardarFacturaAArticulos()
            GuardarCodigoQR()
            GuardarNumeroFactura()
            esperePlis.Show()

            ' PrintDocument uses the default printer. Print raises PrintPage once, because the
            ' handler sets HasMorePages to False.
            Dim pd As New PrintDocument()
            AddHandler pd.PrintPage, AddressOf print_FacturaA
            pd.Print()
        Else
            If Not (RegistrarFacturaAB() AndAlso GuardarFacturaB()) Then
                esperePlis.Close()
                Exit Sub
            End If
            GuardarFacturaBArticulos()
            GuardarCodigoQR()
            GuardarNumeroFactura()
            esperePlis.Show()
            Dim pd As New PrintDocument()
            AddHandler pd.PrintPage, AddressOf print_FacturaB
            pd.Print()

        End If
        ' Both this form and VentaAFIP close after printing.
        Me.Close()
        VentaAFIP.Close()
        esperePlis.Close()
    End Sub
    ''' <summary>
    ''' Builds the QR payload from the sale and the labels. It serializes the payload to JSON,
    ''' encodes the UTF-8 bytes as Base64 and appends that as the p query value of a fixed address.
    ''' The image is written as a PNG to the path in Label33, so RegistrarFacturaAB or BuscarUltimo
    ''' must have set that path.
    ''' </summary>
    Private Sub GuardarCodigoQR()
        Dim datoqr As QR_DATOS_MODEL = New QR_DATOS_MODEL()
        Dim fechaorig As String = VentaAFIP.txtFecha.Text
        ' txtFecha is read as dd/MM/yyyy by character position: 0-1 are the day, 3-4 the month and
        ' 6-9 the year, giving yyyy-MM-dd. A text shorter than ten characters throws here.
        Dim año As String = fechaorig.Substring(6, 4)
        Dim mes As String = fechaorig.Substring(3, 2)
        Dim dia As String = fechaorig.Substring(0, 2)
        Dim cadfecha As String = año & "-" & mes & "-" & dia
        With datoqr
            .Ver = 1
            .Fecha = cadfecha
            .Cuit = MyCuitTX.Text
            Dim punto As WSFE.PtoVenta = ptos_venta_cm.SelectedItem
            .PtoVta = punto.Nro
            Dim tipo As WSFE.CbteTipo = TiposComprobantesCMB.SelectedItem
            .TipoCmp = tipo.Id
            .NroCmp = Label24.Text
            ' Importe is the VentaAFIP total as typed, sent as a string.
            .Importe = VentaAFIP.lblTotal.Text
            ' Moneda and Ctz are fixed, whatever MonedaCMB holds.
            .Moneda = "PES"
            .Ctz = "1"
            Dim docTipo As WSFE.DocTipo = TipoDocCMB.SelectedItem
            .TipoDocRec = docTipo.Id
            .NroDocRec = VentaAFIP.TextBox12.Text
            .TipoCodAut = "E"
            .CodAut = Label25.Text

        End With

        Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(datoqr)
        Dim base64 = Convert.ToBase64String(Encoding.UTF8.GetBytes(json))
        Dim urlcompleto As String = "https://www.afip.gob.ar/fe/qr/?p=" + base64
        Dim qrgenerator As New QRCodeGenerator()
        ' Uses error-correction level Q. GetGraphic(1) draws one pixel per module.
        Dim qrcodedata As QRCodeData = qrgenerator.CreateQrCode(urlcompleto, QRCodeGenerator.ECCLevel.Q)
        Dim qrcode As New QRCode(qrcodedata)
        Dim BitMapQRCode As Bitmap = qrcode.GetGraphic(1)
        ' Saving throws if the folder does not exist or the path is empty. Nothing here catches
        ' it, so the exception reaches the caller.
        BitMapQRCode.Save(Label33.Text, System.Drawing.Imaging.ImageFormat.Png)
    End Sub

    ''' <summary>
    ''' QR payload. Json.NET uses these property names as the JSON keys, and because every value is
    ''' a string each one is serialized in quotes.
    ''' </summary>
    Public Class QR_DATOS_MODEL
        Public Property Ver As String
        Public Property Fecha As String
        Public Property Cuit As String
        Public Property PtoVta As String
        Public Property TipoCmp As String
        Public Property NroCmp As String
        Public Property Importe As String
        Public Property Moneda As String
        Public Property Ctz As String
        Public Property TipoDocRec As String
        Public Property NroDocRec As String
        Public Property TipoCodAut As String
        Public Property CodAut As String
    End Class

    ''' <summary>
    ''' Regenerates the QR image for the current labels without registering anything.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        GuardarCodigoQR()
    End Sub

    ''' <summary>
    ''' The three radio buttons select TipoConcepto positions 0, 1 and 2. RegistrarFacturaAB and C
    ''' also read RadioButton2 and RadioButton3 to decide whether to send service dates.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            TipoConcepto.SelectedIndex = 0
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            TipoConcepto.SelectedIndex = 1
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            TipoConcepto.SelectedIndex = 2
        End If
    End Sub

    ''' <summary>
    ''' Moves the form to a fixed position and resizes it to a fixed size.
    ''' </summary>
    Private Sub lblImporte_DoubleClick(sender As Object, e As EventArgs) Handles lblImporte.DoubleClick
        Me.Location = New Point(310, 0)
        Me.Size = New Size(810, 740)
    End Sub

    ''' <summary>
    ''' Reprints through VentaAFIP's own HojaImpresion document instead of the handlers in this
    ''' form.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'Muestra la ventana de espere
        esperePlis.Show()
        VentaAFIP.HojaImpresion.Print()
        esperePlis.Close()
    End Sub

    ''' <summary>
    ''' PrintPage handler for an A ticket; AddressOf still accepts this Function for the Sub
    ''' delegate. Drawing moves down by a running y offset. The issuer block is fixed text, and
    ''' everything after it comes from VentaAFIP. HasMorePages is False, so the ticket is one page
    ''' however many lines it has.
    ''' </summary>
    Function print_FacturaA(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            ' f_10 is an 8-point Consolas font, despite its name.
            Dim f_10 As New Font("Consolas", 8)
            Dim f_10B As New Font("Arial", 10, FontStyle.Bold)
            Dim f_12B As New Font("Arial", 12, FontStyle.Bold)

            Dim y As Integer = 0
            'DIBUJAMOS EL CABECERA 

            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            y = y + 20
            e.Graphics.DrawString("COMERCIO EJEMPLO", f_12B, Brushes.Black, 70, y)
            y = y + 30
            e.Graphics.DrawString("PEREZ JUAN", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("CUIT: 20111111112", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("CALLE FALSA 123", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("LOCALIDAD - PROVINCIA", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("Inicio de Actividades 25/03/13", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("IVA RESPONSABLE INSCRIPTO", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            y = y + 20
            e.Graphics.DrawString("Factura A (Codigo 01)", f_12B, Brushes.Black, 10, y)
            y = y + 20
            e.Graphics.DrawString("Numero: 0006 - " + VentaAFIP.txtRemito.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("Fecha: " + VentaAFIP.txtFecha.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("Hora: " + DateTime.Now.ToShortTimeString(), f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            y = y + 20
            e.Graphics.DrawString(VentaAFIP.TextBox11.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaAFIP.TextBox12.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaAFIP.ComboBox1.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaAFIP.TextBox13.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaAFIP.TextBox14.Text + " - " + VentaAFIP.TextBox15.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            y = y + 5
            Dim fila As Integer = 0
            While (fila < 50)
                ' Each filled grid row takes two lines. The first shows cell 2 x cell 6 =, with
                ' cell 8 at x 240; the second shows the description from cell 1. Rows whose first
                ' cell is empty are skipped, and the grid must have at least 50 rows.
                If VentaAFIP.DataGridView2.Rows(fila).Cells(0).Value <> "" Then
                    y = y + 15
                    e.Graphics.DrawString(VentaAFIP.DataGridView2.Rows(fila).Cells(2).Value & " x " & VentaAFIP.DataGridView2.Rows(fila).Cells(6).Value & " = ", f_10, Brushes.Black, 0, y)
                    e.Graphics.DrawString(VentaAFIP.DataGridView2.Rows(fila).Cells(8).Value, f_10, Brushes.Black, 240, y)
                    y = y + 15
                    e.Graphics.DrawString(VentaAFIP.DataGridView2.Rows(fila).Cells(1).Value, f_10, Brushes.Black, 0, y)

                End If
                fila = fila + 1
            End While
            y = y + 20
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            y = y + 30
            ' The A ticket lists the net and both IVA amounts before the total; the B ticket shows
            ' only the total.
            e.Graphics.DrawString("TOTAL NETO $ " & VentaAFIP.lblNeto.Text, f_10, Brushes.Black, 10, y)
            y = y + 20
            e.Graphics.DrawString("TOTAL IVA 21% $ " & VentaAFIP.txtIva21.Text, f_10, Brushes.Black, 10, y)
            y = y + 20
            e.Graphics.DrawString("TOTAL IVA 10,5% $ " & VentaAFIP.txtIva10.Text, f_10, Brushes.Black, 10, y)
            y = y + 20

            e.Graphics.DrawString("TOTAL $ " & VentaAFIP.lblTotal.Text, f_12B, Brushes.Black, 60, y)
            y = y + 20
            ' Loads the PNG that GuardarCodigoQR wrote to the path in txtQR, and Using releases
            ' the file after drawing. A missing file throws, the Catch shows the error, and the
            ' lines below are not drawn.
            Using qr = Image.FromFile(VentaAFIP.txtQR.Text)
                e.Graphics.DrawImage(qr, 10, y)
            End Using
            ' The CAE lines are drawn at x 110, beside the QR image, starting 30 units below its
            ' top.
            y = y + 30
            e.Graphics.DrawString("CAE: " & VentaAFIP.txtCae.Text, f_10B, Brushes.Black, 110, y)
            y = y + 20
            e.Graphics.DrawString("Vto CAE: " & VentaAFIP.txtVtoCae.Text, f_10B, Brushes.Black, 110, y)
            y = y + 30
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            e.HasMorePages = False

        Catch ex As Exception
            MessageBox.Show("ERROR: " + ex.Message, "Administrador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


    ''' <summary>
    ''' PrintPage handler for a B ticket. The layout is the same as print_FacturaA, except that each
    ''' row uses cells 2, 3 and 4 and the totals block has only the total.
    ''' </summary>
    Function print_FacturaB(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim f_10 As New Font("Consolas", 8)
            Dim f_10B As New Font("Arial", 10, FontStyle.Bold)
            Dim f_12B As New Font("Arial", 12, FontStyle.Bold)

            Dim y As Integer = 0
            'DIBUJAMOS EL CABECERA 

            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            y = y + 20
            e.Graphics.DrawString("COMERCIO EJEMPLO", f_12B, Brushes.Black, 70, y)
            y = y + 30
            e.Graphics.DrawString("PEREZ JUAN", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("CUIT: 20111111112", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("CALLE FALSA 123", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("LOCALIDAD - PROVINCIA", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("Inicio de Actividades 25/03/13", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("IVA RESPONSABLE INSCRIPTO", f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            y = y + 20
            e.Graphics.DrawString("Factura B (Codigo 06)", f_12B, Brushes.Black, 10, y)
            y = y + 20
            e.Graphics.DrawString("Numero: 0006 - " + VentaAFIP.txtRemito.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("Fecha: " + VentaAFIP.txtFecha.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("Hora: " + DateTime.Now.ToShortTimeString(), f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            y = y + 20
            e.Graphics.DrawString(VentaAFIP.TextBox11.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaAFIP.TextBox12.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaAFIP.ComboBox1.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaAFIP.TextBox13.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString(VentaAFIP.TextBox14.Text + " - " + VentaAFIP.TextBox15.Text, f_10, Brushes.Black, 10, y)
            y = y + 15
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            y = y + 5
            Dim fila As Integer = 0
            While (fila < 50)
                If VentaAFIP.DataGridView2.Rows(fila).Cells(0).Value <> "" Then
                    y = y + 15
                    e.Graphics.DrawString(VentaAFIP.DataGridView2.Rows(fila).Cells(2).Value & " x " & VentaAFIP.DataGridView2.Rows(fila).Cells(3).Value & " = ", f_10, Brushes.Black, 0, y)
                    e.Graphics.DrawString(VentaAFIP.DataGridView2.Rows(fila).Cells(4).Value, f_10, Brushes.Black, 240, y)
                    y = y + 15
                    e.Graphics.DrawString(VentaAFIP.DataGridView2.Rows(fila).Cells(1).Value, f_10, Brushes.Black, 0, y)

                End If
                fila = fila + 1
            End While
            y = y + 20
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)

            y = y + 20

            e.Graphics.DrawString("TOTAL $ " & VentaAFIP.lblTotal.Text, f_12B, Brushes.Black, 60, y)
            y = y + 20
            Using qr = Image.FromFile(VentaAFIP.txtQR.Text)
                e.Graphics.DrawImage(qr, 10, y)
            End Using
            y = y + 30
            e.Graphics.DrawString("CAE: " & VentaAFIP.txtCae.Text, f_10B, Brushes.Black, 110, y)
            y = y + 20
            e.Graphics.DrawString("Vto CAE: " & VentaAFIP.txtVtoCae.Text, f_10B, Brushes.Black, 110, y)
            y = y + 30
            e.Graphics.DrawString("_____________________________________", f_10B, Brushes.Black, 0, y)
            e.HasMorePages = False

        Catch ex As Exception
            MessageBox.Show("ERROR: " + ex.Message, "Administrador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Clicking Label17 saves the B article rows again under the current Label24 number.
    ''' </summary>
    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles Label17.Click
        GuardarFacturaBArticulos()
    End Sub
End Class
