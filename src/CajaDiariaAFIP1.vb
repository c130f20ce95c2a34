' Issues an electronic credit note through AFIP's WSFE web service for the sale loaded in the
' VentaAFIP form, then stores it, draws its QR code and prints a ticket. On load the form fills
' its combo boxes from WSFE parameter calls and builds the shared authRequest.
' RegistrarNotaCreditoAB then requests a CAE for the next number and leaves the number, CAE and
' expiry in Label24, Label25, Label26 and Label32, and the QR path in Label33. The Guardar methods
' read those labels and VentaAFIP's fields to insert header and item rows through conexfac, and
' GuardarCodigoQR writes the PNG that the print handlers load back through VentaAFIP.txtQR. The
' labels and VentaAFIP act as the shared state, so registration must run before any save, QR or
' print step.
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Security.Cryptography.X509Certificates
Imports Sistema.Principal
Imports System.Data
Imports System.Data.OleDb
Imports System.Text


Public Class CajaDiariaAFIP1
    ''' <summary>
    ''' One connection is shared by every save method. Each opens it at the start and closes it in
    ''' Finally, so these methods must run one after another and never while another holds it open.
    ''' </summary>
    Dim conexfac As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\fileserver.example\AB.Net\Bases\NotasCredito.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
    ''' <summary>
    ''' Shared, so the value written by SacarDigitoVerificador is seen through every instance of the
    ''' form. It holds the number of steps from the weighted digit sum up to the next multiple of
    ''' ten.
    ''' </summary>
    Public Shared digitoverificador As Integer
    ''' <summary>
    ''' The digit string the check digit is computed over: MyCuitTX, the fixed text "110003", the
    ''' CAE in Label25 and its expiry in Label26, concatenated in that order.
    ''' </summary>
    Public Shared textdigitoverificador As String
#Region "Print Ticket y QR"
    ''' <summary>
    ''' Payload of the QR code. Json.NET uses these property names as the JSON keys, so renaming one
    ''' changes the text encoded in the image. Every property is a String, so numbers assigned to
    ''' them are converted to text first.
    ''' </summary>
    Public Class QR_DATOS_MODEL
        Property Ver As String
        Property Fecha As String
        Property Cuit As String
        Property PtoVta As String
        Property TipoCmp As String
        Property NroCmp As String
        Property Importe As String
        Property Moneda As String
        Property Ctz As String
        Property TipoDocRec As String
        Property NroDocRec As String
        Property TipoCodAut As String
        Property CodAut As String
    End Class
#End Region
#Region "Propiedades"
    ''' <summary>
    ''' Supplies the Sign, Token and client certificate for every WSFE call. It must be assigned
    ''' before the form loads, because Load calls CargaDatosAB, which reads it at once; if it is
    ''' Nothing, that call throws and its Catch only shows the message.
    ''' </summary>
    Public Property Login As LoginClass
    ''' <summary>
    ''' These hold the raw WSFE parameter responses. Their ResultGet arrays are the data sources of
    ''' the matching combo boxes, so each combo's SelectedItem is a WSFE object (CbteTipo, PtoVenta
    ''' and so on) that later code casts back.
    ''' </summary>
    Public Property TiposComprobantes As WSFE.CbteTipoResponse
    Public Property TipoConceptos As WSFE.ConceptoTipoResponse
    Public Property TipoDoc As WSFE.DocTipoResponse
    Public Property Monedas As WSFE.MonedaResponse
    Public Property puntosventa As WSFE.FEPtoVentaResponse
    Public Property TiposIVA As WSFE.IvaTipoResponse
    Public Property opcionales As WSFE.OpcionalTipoResponse

    ''' <summary>
    ''' Built by CargaDatosAB or CargaDatosC and reused unchanged by every later WSFE call in this
    ''' form, so one of those must have run first for the later calls to carry credentials.
    ''' </summary>
    Public Property authRequest As WSFE.FEAuthRequest
    ''' <summary>
    ''' Endpoint address for every service object created here. Only the testing and production
    ''' radio handlers set it.
    ''' </summary>
    Dim url As String
#End Region

    ''' <summary>
    ''' Builds authRequest from MyCuitTX and Login, then fetches each parameter list from WSFE and
    ''' binds it to its combo box. The fixed SelectedIndex values are positions in each list in the
    ''' order the service returns it. An index past the end throws ArgumentOutOfRangeException,
    ''' which the Catch shows, and every step after it is skipped.
    ''' </summary>
    Public Function CargaDatosAB()
        Try


            authRequest = New WSFE.FEAuthRequest()
            ' CLng throws on an empty or non-numeric CUIT, which stops the whole load before any
            ' list is fetched.
            authRequest.Cuit = CLng(MyCuitTX.Text)
            authRequest.Sign = Me.Login.Sign
            authRequest.Token = Me.Login.Token
            ' Unlike getServicio, this builds its own service object and attaches the certificate
            ' right away.
            Dim servicio = New WSFE.Service()
            servicio.Url = url
            servicio.ClientCertificates.Add(Me.Login.certificado)

            'DATOS EMISOR
            'DATOS DE CBTE
            '#Cargo los Puntos de Venta
            puntosventa = servicio.FEParamGetPtosVenta(authRequest)
            ' ptos_venta_cm shows the Nro of each PtoVenta item; RegistrarNotaCreditoAB,
            ' BuscarUltimo and GuardarCodigoQR all read its current selection.
            ptos_venta_cm.DataSource = puntosventa.ResultGet

            '#Cargo Tipos de Cbte
            TiposComprobantes = servicio.FEParamGetTiposCbte(authRequest)
            ' Binding the data source and then setting SelectedIndex can raise
            ' TiposComprobantesCMB_SelectedIndexChanged, which calls WSFE again with authRequest.
            ' That is why authRequest is built before this point.
            TiposComprobantesCMB.DataSource = TiposComprobantes.ResultGet
            ' The choice follows the customer's condition in VentaAFIP: index 2 for "RESP.
            ' INSCRIPTO", index 5 for any other text.
            If VentaAFIP.ComboBox1.Text = "RESP. INSCRIPTO" Then
                TiposComprobantesCMB.SelectedIndex = 2
            Else
                TiposComprobantesCMB.SelectedIndex = 5
            End If

            '#Cargo Tipos de Conceptos
            TipoConceptos = servicio.FEParamGetTiposConcepto(authRequest)
            TipoConcepto.DataSource = TipoConceptos.ResultGet
            ' Index 0 matches what RadioButton1 selects; RadioButton2 and RadioButton3 switch it
            ' to 1 and 2 later.
            TipoConcepto.SelectedIndex = 0


            '#Cargo Tipos de Doccmuentos
            TipoDoc = servicio.FEParamGetTiposDoc(authRequest)
            TipoDocCMB.DataSource = TipoDoc.ResultGet

            ' Index 9 of the document-type list for "CONS. FINAL", index 0 for any other
            ' condition.
            If VentaAFIP.ComboBox1.Text = "CONS. FINAL" Then
                TipoDocCMB.SelectedIndex = 9
            Else
                TipoDocCMB.SelectedIndex = 0
            End If

            '#Cargo Monedas
            Monedas = servicio.FEParamGetTiposMonedas(authRequest)
            MonedaCMB.DataSource = Monedas.ResultGet

            '#Cargo Tipos de Iva
            TiposIVA = servicio.FEParamGetTiposIva(authRequest)
            TipoIVACmb.DataSource = TiposIVA.ResultGet
            ' Position 2 becomes the preselected rate whose description CalcBtn_Click parses.
            TipoIVACmb.SelectedIndex = 2

            '#Cargo Numero de Cbte
            Dim resp = servicio.FECompUltimoAutorizado(authRequest, 4, CType(TiposComprobantesCMB.SelectedItem, WSFE.CbteTipo).Id)
            ' Shows the next number as a preview: the last authorized number for point of sale 4
            ' and the selected type, plus one, so a last number of 41 shows 42.
            ' RegistrarNotaCreditoAB queries again at submit time with the selected point of sale,
            ' so this text is never sent.
            NroCbteTX.Text = resp.CbteNro + 1

            '#Cargo Tipos de Opcionales
            opcionales = servicio.FEParamGetTiposOpcional(authRequest)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same as CargaDatosAB, except that the comprobante index is always 18, whatever the
    ''' customer's condition, and TipoIVACmb keeps the selection left by binding.
    ''' </summary>
    Public Function CargaDatosC()
        Try


            authRequest = New WSFE.FEAuthRequest()
            authRequest.Cuit = CLng(MyCuitTX.Text)
            authRequest.Sign = Me.Login.Sign
            authRequest.Token = Me.Login.Token
            Dim servicio = New WSFE.Service()
            servicio.Url = url
            servicio.ClientCertificates.Add(Me.Login.certificado)

            'DATOS EMISOR
            'DATOS DE CBTE
            '#Cargo los Puntos de Venta
            puntosventa = servicio.FEParamGetPtosVenta(authRequest)
            ptos_venta_cm.DataSource = puntosventa.ResultGet

            '#Cargo Tipos de Cbte
            TiposComprobantes = servicio.FEParamGetTiposCbte(authRequest)
            TiposComprobantesCMB.DataSource = TiposComprobantes.ResultGet
            TiposComprobantesCMB.SelectedIndex = 18

            '#Cargo Tipos de Conceptos
            TipoConceptos = servicio.FEParamGetTiposConcepto(authRequest)
            TipoConcepto.DataSource = TipoConceptos.ResultGet
            TipoConcepto.SelectedIndex = 0


            '#Cargo Tipos de Doccmuentos
            TipoDoc = servicio.FEParamGetTiposDoc(authRequest)
            TipoDocCMB.DataSource = TipoDoc.ResultGet

            If VentaAFIP.ComboBox1.Text = "CONS. FINAL" Then
                TipoDocCMB.SelectedIndex = 9
            Else
                TipoDocCMB.SelectedIndex = 0
            End If

            '#Cargo Monedas
            Monedas = servicio.FEParamGetTiposMonedas(authRequest)
            MonedaCMB.DataSource = Monedas.ResultGet

            '#Cargo Tipos de Iva
            TiposIVA = servicio.FEParamGetTiposIva(authRequest)
            TipoIVACmb.DataSource = TiposIVA.ResultGet

            '#Cargo Numero de Cbte
            Dim resp = servicio.FECompUltimoAutorizado(authRequest, 4, CType(TiposComprobantesCMB.SelectedItem, WSFE.CbteTipo).Id)
            NroCbteTX.Text = resp.CbteNro + 1

            '#Cargo Tipos de Opcionales

            opcionales = servicio.FEParamGetTiposOpcional(authRequest)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    '##CARGAR
    Private Sub CargaBtn_Click(sender As Object, e As EventArgs) Handles CargaBtn.Click
        ' Reloads every list and rebuilds authRequest, for example after switching between the
        ' testing and production endpoints.
        CargaDatosAB()
    End Sub

    ''' <summary>
    ''' Copies the sale's date, customer name and total from VentaAFIP, sets display members,
    ''' selects the production endpoint and then loads the WSFE lists. The endpoint must be chosen
    ''' before CargaDatosAB, which reads url.
    ''' </summary>
    Private Sub CajaDiariaAFIP1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form horizontally over the Principal form with its top at 150 pixels; the
        ' division result is converted to Integer for Point.
        Me.Location = New Point((Principal.Width - Me.Width) / 2, 150)

        ' Assigning the text converts it to a Date using the current culture; text that does not
        ' parse throws here, before anything is loaded.
        FechaDTP.Value = VentaAFIP.txtFecha.Text
        VtoDTP.Value = VentaAFIP.txtFecha.Text
        MyCuitTX.Text = "00000000000"
        lblNombre.Text = VentaAFIP.TextBox11.Text
        lblImporte.Text = VentaAFIP.lblTotal.Text

        ' Display members are set before CargaDatosAB binds the lists, so each combo shows the Nro
        ' or Desc field of the WSFE objects rather than the type name.
        ptos_venta_cm.DisplayMember = "Nro"
        TiposComprobantesCMB.DisplayMember = "Desc"

        TipoConcepto.DisplayMember = "Desc"
        TipoDocCMB.DisplayMember = "Desc"

        MonedaCMB.DisplayMember = "Desc"
        TipoIVACmb.DisplayMember = "Desc"

        ' When this changes the button's state it raises produccion_rb_CheckedChanged, which sets
        ' url to the production address before CargaDatosAB runs.
        produccion_rb.Checked = True

        CargaDatosAB()
    End Sub

    ''' <summary>
    ''' Also handles CheckBox1, but the result depends only on VtoCB: the due-date picker is
    ''' editable only while VtoCB is checked.
    ''' </summary>
    Private Sub VtoCB_CheckedChanged(sender As Object, e As EventArgs) Handles VtoCB.CheckedChanged, CheckBox1.CheckedChanged
        VtoDTP.Enabled = VtoCB.Checked

    End Sub
    '#Para hacer los calculos del IVA
    Private Sub CalcBtn_Click(sender As Object, e As EventArgs) Handles CalcBtn.Click
        ' Computes IVA from the rate in the selected TipoIVACmb description, in the direction
        ' chosen by NetoRB. A parse failure in the description or in an amount box ends in the
        ' Catch's message, with no box changed.
        Try
            Dim tipo As WSFE.IvaTipo = TipoIVACmb.SelectedItem
            Dim stringiva = tipo.Desc
            Dim iva As Decimal

            ' Any point in the description is swapped for the current culture's decimal separator
            ' so that Decimal.Parse can read it. For a description such as "10.5%" under a comma
            ' culture, this gives "10,5%".
            stringiva = stringiva.Replace(".", CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

            ' Drops the last character, the percent sign in "10,5%", leaving "10,5". An empty
            ' description makes Substring throw.
            stringiva = stringiva.Substring(0, stringiva.Count - 1)
            iva = Decimal.Parse(stringiva)

            ' From the net amount: with neto 100 and a rate of 21, imp_iva is 21 and the total is
            ' 121.
            If NetoRB.Checked Then
                ' Variable del imponrte sin iva
                Dim neto = Decimal.Parse(NetoTX.Text)
                ' Calculo del IVA
                Dim imp_iva = (neto * iva) / 100
                ' Calculo del total
                Dim total = neto + imp_iva
                ' The Decimal results are assigned as text, formatted with the current culture.
                ImpIvaTx.Text = imp_iva
                TotalTx.Text = total
            Else
                ' variable de import con iva
                Dim total = Decimal.Parse(TotalTx.Text)
                ' Division para sacar el neto
                Dim div = 1 + (iva / 100)
                ' From the total: dividing by 1 + rate/100 recovers the net, so 121 / 1.21 = 100,
                ' and the IVA is the remainder, 21.
                Dim neto = total / div
                Dim imp_iva = total - neto
                ImpIvaTx.Text = imp_iva
                NetoTX.Text = neto
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    '## REGISTRAR NOMAS QUE VENDE EN CUENTA CORRIENTE
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Only requests the CAE and fills the labels and VentaAFIP fields. Nothing is stored in
        ' the database or printed here.
        RegistrarNotaCreditoAB()
    End Sub
    '## GUARDAR CODIGO BARRAS
    Public Function GuardarCodigoBarra()

    End Function
    '## GENERA NOTA CREDITO
    Public Function RegistrarNotaCreditoAB()
        ' Requests one CAE for a credit note of the selected point of sale and type. The amounts
        ' and IVA split come from VentaAFIP and the associated invoice number from txtNumFac. It
        ' returns True only when the header result is "A"; any exception, including that
        ' rejection, shows the message and then Resultado and returns False, which makes
        ' btnAceptar stop before saving.
        Try
            'genera el servicio
            Dim servicio = getServicio()
            ' getServicio sets only the endpoint, so the client certificate is attached here,
            ' before any call.
            servicio.ClientCertificates.Add(Me.Login.certificado)
            '## Obtiene los datos generales de la factura
            Dim pv = CType(ptos_venta_cm.SelectedItem, WSFE.PtoVenta)
            Dim pvn = pv.Nro
            Dim tc = CType(TiposComprobantesCMB.SelectedItem, WSFE.CbteTipo)

            ' cabecera del wsfe
            ' Request de cabecera y detalle
            Dim req = New WSFE.FECAERequest()
            Dim feCab = New WSFE.FECAECabRequest()
            Dim feDetReq1 = New WSFE.FECAEDetRequest()
            'carga cabecera del wsfe
            feCab.CantReg = 1
            feCab.PtoVta = pvn

            feCab.CbteTipo = tc.Id

            req.FeCabReq = feCab


            '##detalle

            With feDetReq1

                'carga detalle
                Dim conc As WSFE.ConceptoTipo = TipoConcepto.SelectedItem
                .Concepto = conc.Id
                'He seleccionado el Tipo de Documento
                Dim doc As WSFE.DocTipo = TipoDocCMB.SelectedItem
                'tipo doc del cliente
                .DocTipo = doc.Id

                'numero doc del dcliente
                .DocNro = CLng(VentaAFIP.TextBox12.Text)

                'nro de comprobante
                Dim resp = servicio.FECompUltimoAutorizado(authRequest, pvn, tc.Id)
                ' The next number is taken from the service right before the request, so it does
                ' not depend on the NroCbteTX preview. Desde and Hasta are equal because only one
                ' note is requested: a last number of 41 gives 42 to 42.
                Dim numero = resp.CbteNro
                .CbteDesde = numero + 1
                .CbteHasta = numero + 1


                'fecha comprobante Formato yyyyMMdd
                .CbteFch = FechaDTP.Value.ToString("yyyyMMdd")

                ' The associated voucher reuses this note's point of sale and the number typed in
                ' txtNumFac, which the KeyPress handler limits to digits. CLng on an empty box
                ' throws into the Catch.
                Dim cbteasoc As New WSFE.CbteAsoc()
                cbteasoc.PtoVta = feCab.PtoVta
                cbteasoc.Nro = CLng(txtNumFac.Text)
                ' Its type is 1 for "RESP. INSCRIPTO" and 6 for any other condition, the same
                ' split on VentaAFIP's condition that CargaDatosAB uses for the note type.
                If VentaAFIP.ComboBox1.Text = "RESP. INSCRIPTO" Then
                    cbteasoc.Tipo = 1
                Else
                    cbteasoc.Tipo = 6
                End If


                .CbtesAsoc = New WSFE.CbteAsoc() {cbteasoc}

                'totales y tributos
                .ImpNeto = CDbl(VentaAFIP.lblNeto.Text)
                ' Amounts come from VentaAFIP's labels through CDbl, which parses with the current
                ' culture. Untaxed, exempt and other-tax amounts are sent as zero.
                .ImpIVA = CDbl(VentaAFIP.lblIva.Text)
                .ImpTotal = CDbl(VentaAFIP.lblTotal.Text)
                .ImpTotConc = 0.00
                .ImpOpEx = 0.00
                .ImpTrib = 0.00


                'Servicios
                If (RadioButton2.Checked Or RadioButton3.Checked) Then
                    ' Service dates are filled only when RadioButton2 or RadioButton3 is checked,
                    ' the two choices that set TipoConcepto to index 1 or 2. All three dates are
                    ' the note date.
                    .FchServDesde = FechaDTP.Value.ToString("yyyyMMdd")
                    .FchServHasta = FechaDTP.Value.ToString("yyyyMMdd")
                    .FchVtoPago = FechaDTP.Value.ToString("yyyyMMdd")
                End If

                'moneda y cotizacion
                Dim mon As WSFE.Moneda = MonedaCMB.SelectedItem
                .MonId = mon.Id
                ' The rate is sent as 1 whatever currency is selected in MonedaCMB.
                .MonCotiz = 1.00

                'iva
                Dim iva21 As New WSFE.AlicIva()
                ' Id 5 is paired with VentaAFIP's txtNeto21 and txtIva21, and Id 4 below with
                ' txtNeto10 and txtIva10.
                iva21.Id = 5
                iva21.BaseImp = CDbl(VentaAFIP.txtNeto21.Text)
                iva21.Importe = CDbl(VentaAFIP.txtIva21.Text)

                Dim iva105 As New WSFE.AlicIva()
                iva105.Id = 4
                iva105.BaseImp = CDbl(VentaAFIP.txtNeto10.Text)
                iva105.Importe = CDbl(VentaAFIP.txtIva10.Text)
                ' Both entries are sent when both bases are above zero, and only iva21 when just
                ' txtNeto21 is positive. In every other case, including both bases being zero, the
                ' array holds only iva105. For example, bases 100 and 0 send one entry with Id 5.
                If CDbl(VentaAFIP.txtNeto21.Text) > 0.00 And CDbl(VentaAFIP.txtNeto10.Text) > 0.00 Then

                    .Iva = New WSFE.AlicIva() {iva21, iva105}
                ElseIf CDbl(VentaAFIP.txtNeto21.Text) > 0.00 Then

                    .Iva = New WSFE.AlicIva() {iva21}
                Else

                    .Iva = New WSFE.AlicIva() {iva105}
                End If


            End With


            req.FeDetReq = New WSFE.FECAEDetRequest() {feDetReq1}

            ' FECAESolicitar is the only call that creates the note; everything after it only
            ' reads the response.
            Dim resp2 = servicio.FECAESolicitar(authRequest, req)

            '## RECORRE EL RESPOSE
            Dim res As String = ("Estado: " + resp2.FeCabResp.Resultado + vbCrLf)
            ' FeDetResp(0) is read without a check, so a response with no detail throws here, and
            ' the Catch shows the message with Resultado still holding its earlier text.
            res = (res + ("Estado Esp: " + resp2.FeDetResp(0).Resultado))
            res = (res + vbCrLf)
            res = (res + ("CAE: " + resp2.FeDetResp(0).CAE))
            res = (res + vbCrLf)
            res = (res + ("Vto: " + resp2.FeDetResp(0).CAEFchVto))
            res = (res + vbCrLf)
            res = (res & ("Desde-Hasta: " & resp2.FeDetResp(0).CbteDesde & "-" & resp2.FeDetResp(0).CbteHasta))
            res = (res + vbCrLf)
            ' These labels pass the result on to the save and QR methods: Label24 holds the note
            ' number, Label25 the CAE and Label26 the CAE expiry as returned.
            Label24.Text = resp2.FeDetResp(0).CbteDesde
            Label25.Text = resp2.FeDetResp(0).CAE
            Label26.Text = resp2.FeDetResp(0).CAEFchVto

            ' CAEFchVto comes as yyyyMMdd. Mid from position 7 takes the day, from 5 for two
            ' characters the month, and from 1 for four the year, giving the dd/MM/yyyy text in
            ' Label32 that the saves store as vto.
            Dim dia = Mid(resp2.FeDetResp(0).CAEFchVto, 7, 8)
            Dim mes = Mid(resp2.FeDetResp(0).CAEFchVto, 5, 2)
            Dim ano = Mid(resp2.FeDetResp(0).CAEFchVto, 1, 4)
            Label32.Text = dia + "/" + mes + "/" + ano

            ' Observations, errors and events are appended when present, so Resultado also shows
            ' why a note was rejected.
            If Not resp2.FeDetResp(0).Observaciones Is Nothing Then
                For Each obs In resp2.FeDetResp(0).Observaciones
                    res += String.Format("Obs: {0} ({1})", obs.Msg, obs.Code) & vbCrLf
                Next

            End If

            If Not resp2.Errors Is Nothing Then
                For Each err As WSFE.Err In resp2.Errors
                    res += String.Format("Er: {0}: {1}", err.Code, err.Msg) & vbCrLf
                Next

            End If

            If Not resp2.Events Is Nothing Then
                For Each ev In resp2.Events
                    res += String.Format("Ev: {0}: {1}", ev.Code, ev.Msg) & vbCrLf
                Next

            End If

            Resultado.Text = res
            ' A rejected note is not copied to VentaAFIP: the Catch shows the result with AFIP's
            ' errors.
            If resp2.FeCabResp.Resultado <> "A" Then Throw New Exception("AFIP NO AUTORIZO LA NOTA DE CREDITO")
            ' The QR file goes to one of two folders chosen by the customer's condition and is
            ' named after the note number, so note 42 becomes 42.png. GuardarCodigoQR writes
            ' there, and the print handlers read it back through txtQR.
            If VentaAFIP.ComboBox1.Text = "RESP. INSCRIPTO" Then
                Label33.Text = "\\fileserver.example\AB.Net\codigoqr\qrna\" & Label24.Text & ".png"
            Else
                Label33.Text = "\\fileserver.example\AB.Net\codigoqr\qrnb\" & Label24.Text & ".png"
            End If
            ' txtRemito gets the number zero-padded to eight digits, so 42 becomes 00000042, as
            ' printed on the ticket.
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
    ''' Variant with no IVA array and no associated voucher. It points the QR path at the root
    ''' codigoqr folder and shows the result in a message box.
    ''' </summary>
    Public Function RegistrarNotaCreditoC()
        ' It returns no explicit value, and a rejected result is not turned into an exception, so
        ' the labels and VentaAFIP fields are filled from whatever the service returned.
        Try
            'genera el servicio
            Dim servicio = getServicio()
            servicio.ClientCertificates.Add(Me.Login.certificado)
            '## Obtiene los datos generales de la factura
            Dim pv = CType(ptos_venta_cm.SelectedItem, WSFE.PtoVenta)
            Dim pvn = pv.Nro
            Dim tc = CType(TiposComprobantesCMB.SelectedItem, WSFE.CbteTipo)

            ' cabecera del wsfe
            ' Request de cabecera y detalle
            Dim req = New WSFE.FECAERequest()
            Dim feCab = New WSFE.FECAECabRequest()
            Dim feDetReq1 = New WSFE.FECAEDetRequest()
            'carga cabecera del wsfe
            feCab.CantReg = 1
            feCab.PtoVta = pvn

            feCab.CbteTipo = tc.Id

            req.FeCabReq = feCab


            '##detalle

            With feDetReq1

                'carga detalle
                Dim conc As WSFE.ConceptoTipo = TipoConcepto.SelectedItem
                .Concepto = conc.Id
                'He seleccionado el Tipo de Documento
                Dim doc As WSFE.DocTipo = TipoDocCMB.SelectedItem
                'tipo doc del cliente
                .DocTipo = doc.Id

                'numero doc del dcliente
                .DocNro = CLng(VentaAFIP.TextBox12.Text)

                'nro de comprobante
                Dim resp = servicio.FECompUltimoAutorizado(authRequest, pvn, tc.Id)
                Dim numero = resp.CbteNro
                .CbteDesde = numero + 1
                .CbteHasta = numero + 1

                'fecha comprobante Formato yyyyMMdd
                .CbteFch = FechaDTP.Value.ToString("yyyyMMdd")


                'totales y tributos
                .ImpNeto = CDbl(VentaAFIP.lblTotal.Text)
                ' With no IVA array, the whole total goes as the net amount with IVA zero, so neto
                ' equals total.
                .ImpIVA = 0.00
                .ImpTotal = CDbl(VentaAFIP.lblTotal.Text)
                .ImpTotConc = 0.00
                .ImpOpEx = 0.00
                .ImpTrib = 0.00


                'Servicios
                If (RadioButton2.Checked Or RadioButton3.Checked) Then
                    .FchServDesde = FechaDTP.Value.ToString("yyyyMMdd")
                    .FchServHasta = FechaDTP.Value.ToString("yyyyMMdd")
                    .FchVtoPago = FechaDTP.Value.ToString("yyyyMMdd")
                End If

                'moneda y cotizacion
                Dim mon As WSFE.Moneda = MonedaCMB.SelectedItem
                .MonId = mon.Id
                .MonCotiz = 1.00


            End With


            req.FeDetReq = New WSFE.FECAEDetRequest() {feDetReq1}

            Dim resp2 = servicio.FECAESolicitar(authRequest, req)

            '## RECORRE EL RESPOSE
            Dim res As String = ("Estado: " + resp2.FeCabResp.Resultado + vbCrLf)
            res = (res + ("Estado Esp: " + resp2.FeDetResp(0).Resultado))
            res = (res + vbCrLf)
            res = (res + ("CAE: " + resp2.FeDetResp(0).CAE))
            res = (res + vbCrLf)
            res = (res + ("Vto: " + resp2.FeDetResp(0).CAEFchVto))
            res = (res + vbCrLf)
            res = (res & ("Desde-Hasta: " & resp2.FeDetResp(0).CbteDesde & "-" & resp2.FeDetResp(0).CbteHasta))
            res = (res + vbCrLf)
            Label24.Text = resp2.FeDetResp(0).CbteDesde
            Label25.Text = resp2.FeDetResp(0).CAE
            Label26.Text = resp2.FeDetResp(0).CAEFchVto
            VentaAFIP.txtVtoCae.Text = Label26.Text

            Dim dia = Mid(resp2.FeDetResp(0).CAEFchVto, 7, 8)
            Dim mes = Mid(resp2.FeDetResp(0).CAEFchVto, 5, 2)
            Dim ano = Mid(resp2.FeDetResp(0).CAEFchVto, 1, 4)
            Label32.Text = dia + "/" + mes + "/" + ano

            If Not resp2.FeDetResp(0).Observaciones Is Nothing Then
                For Each obs In resp2.FeDetResp(0).Observaciones
                    res += String.Format("Obs: {0} ({1})", obs.Msg, obs.Code) & vbCrLf
                Next

            End If

            If Not resp2.Errors Is Nothing Then
                For Each err As WSFE.Err In resp2.Errors
                    res += String.Format("Er: {0}: {1}", err.Code, err.Msg) & vbCrLf
                Next

            End If

            If Not resp2.Events Is Nothing Then
                For Each ev In resp2.Events
                    res += String.Format("Ev: {0}: {1}", ev.Code, ev.Msg) & vbCrLf
                Next

            End If

            Resultado.Text = res
            ' Unlike the A and B path, txtRemito is not set here.
            Label33.Text = "\\fileserver.example\AB.Net\codigoqr\" & Label24.Text & ".png"
            VentaAFIP.txtNum.Text = Label24.Text
            VentaAFIP.txtCae.Text = Label25.Text
            VentaAFIP.txtVtoCae.Text = Label26.Text
            VentaAFIP.txtQR.Text = Label33.Text
            ' Shows the full result in a box whether or not the note was authorized.
            MsgBox(res)


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function
    '## BUSCAR ULTIMO COMPROBANTE GENERADO
    Public Function BuscarUltimo()
        ' Recovers the last authorized voucher of the selected point of sale and type.
        ' FECompUltimoAutorizado gives its number, FECompConsultar its CAE and expiry, and mostrar
        ' puts those in Label25, Label26 and Label32. The result is copied into VentaAFIP as
        ' RegistrarNotaCreditoAB does, so the saves and the QR can be redone for a note already
        ' issued.
        Try
            'genera el servicio
            Dim servicio = getServicio()
            servicio.ClientCertificates.Add(Me.Login.certificado)
            '## Obtiene los datos generales de la factura
            Dim pv = CType(ptos_venta_cm.SelectedItem, WSFE.PtoVenta)
            Dim pvn = pv.Nro
            Dim tc = CType(TiposComprobantesCMB.SelectedItem, WSFE.CbteTipo)

            Dim resp = servicio.FECompUltimoAutorizado(authRequest, pvn, tc.Id)
            Dim consulta As WSFE.FECompConsultaReq = New WSFE.FECompConsultaReq()
            ' The query reuses the type and point of sale echoed in the first response, so both
            ' calls refer to the same voucher.
            consulta.CbteNro = resp.CbteNro
            consulta.CbteTipo = resp.CbteTipo
            consulta.PtoVta = resp.PtoVta

            Dim resp2 = servicio.FECompConsultar(authRequest, consulta)

            mostrar(resp2)
            ' When the query returns no ResultGet, mostrar leaves Label25 and Label26 untouched,
            ' so the copies below carry their earlier values.
            Label24.Text = resp.CbteNro

            ' Label33 is set only when the combo text equals one of these two exact descriptions;
            ' for any other type it keeps its previous path.
            If TiposComprobantesCMB.Text = "Nota de Crédito A" Then
                Label33.Text = "\\fileserver.example\AB.Net\codigoqr\qrna\" & Label24.Text & ".png"
            End If
            If TiposComprobantesCMB.Text = "Nota de Crédito B" Then
                Label33.Text = "\\fileserver.example\AB.Net\codigoqr\qrnb\" & Label24.Text & ".png"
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
    ''' Formats a FECompConsultar response into Resultado. When a voucher was found, it also stores
    ''' the CAE, expiry and document number in Label25, Label26, Label32 and Label27. Errors and
    ''' events are appended in both cases, each on a new line.
    ''' </summary>
    Private Sub mostrar(r As WSFE.FECompConsultaResponse)
        Dim compConsultaResp As WSFE.FECompConsResponse = r.ResultGet
        Dim res As String = ""

        If Not compConsultaResp Is Nothing Then
            res = ("Estado: " + compConsultaResp.Resultado + vbCrLf)
            res = (res + ("CAE: " + compConsultaResp.CodAutorizacion))
            res = (res + vbCrLf)
            res = (res + ("Vto: " + compConsultaResp.FchVto))
            res = (res + vbCrLf)
            res = (res & ("Desde-Hasta: " & compConsultaResp.CbteDesde & "-" & compConsultaResp.CbteHasta))
            res = (res + vbCrLf)
            res = (res & ("Para: " & compConsultaResp.DocNro))
            res = (res + vbCrLf)
            res = (res + ("Tipo Emision: " + compConsultaResp.EmisionTipo))
            res = (res + vbCrLf)
            res = (res & ("Total: " & compConsultaResp.ImpTotal))
            res = (res + vbCrLf)
            Label25.Text = compConsultaResp.CodAutorizacion
            Label26.Text = compConsultaResp.FchVto

            ' FchVto is yyyyMMdd and is reordered to dd/MM/yyyy the same way as after a CAE
            ' request.
            Dim dia = Mid(compConsultaResp.FchVto, 7, 8)
            Dim mes = Mid(compConsultaResp.FchVto, 5, 2)
            Dim ano = Mid(compConsultaResp.FchVto, 1, 4)
            Label32.Text = dia + "/" + mes + "/" + ano


            Label27.Text = compConsultaResp.DocNro


            If Not compConsultaResp.Observaciones Is Nothing Then
                For Each obs In compConsultaResp.Observaciones
                    res = res + String.Format("Obs: {0} ({1})", obs.Msg, obs.Code) & vbCrLf
                Next

            End If

        Else
            ' Without ResultGet the labels keep their earlier values.
            res = "No hay ninguno anterior"

        End If


        If Not r.Errors Is Nothing Then
            For Each err As WSFE.Err In r.Errors
                res = (res + vbCrLf + String.Format("Er: {0}: {1}", err.Code, err.Msg))
            Next

        End If

        If Not r.Events Is Nothing Then
            For Each ev In r.Events
                res = (res + vbCrLf + String.Format("Ev: {0}: {1}", ev.Code, ev.Msg))
            Next

        End If

        Resultado.Text = res

    End Sub
    ''' <summary>
    ''' The new url applies to each service object created afterwards; CargaBtn reloads the lists
    ''' from it.
    ''' </summary>
    Private Sub testing_rb_CheckedChanged(sender As Object, e As EventArgs) Handles testing_rb.CheckedChanged
        url = My.Settings.WSFETesting
    End Sub

    Private Sub produccion_rb_CheckedChanged(sender As Object, e As EventArgs) Handles produccion_rb.CheckedChanged
        url = My.Settings.WSFEProduccion
    End Sub

    ''' <summary>
    ''' Creates a service object for the current url with no certificate. Callers that need one add
    ''' Login.certificado themselves.
    ''' </summary>
    Private Function getServicio() As WSFE.Service

        Dim servicio As New WSFE.Service()
        servicio.Url = url

        Return servicio


    End Function

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Opens the default browser on an external lookup page for the number in DocTX.
        ' Uri.EscapeDataString percent-encodes it, so characters such as / stay inside the path
        ' segment.
        Process.Start(String.Format("https://www.cuitonline.com/detalle/{0}/", Uri.EscapeDataString(DocTX.Text)))

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

    End Sub

    ''' <summary>
    ''' Refreshes the next-number preview whenever the type changes, including while CargaDatosAB
    ''' binds and preselects the list. It always queries point of sale 4 through getServicio and has
    ''' no Try, so a WSFE failure propagates to whatever changed the selection; during CargaDatosAB
    ''' that is its Catch.
    ''' </summary>
    Private Sub TiposComprobantesCMB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TiposComprobantesCMB.SelectedIndexChanged
        Dim tc = CType(TiposComprobantesCMB.SelectedItem, WSFE.CbteTipo)
        ' obtiene el ultimo comprobante para ese punto de venta
        Dim respNro = getServicio().FECompUltimoAutorizado(authRequest, 4, tc.Id)
        Dim numero = respNro.CbteNro
        NroCbteTX.Text = CStr(numero + 1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    End Sub

    '## GUARDAR NUMERO DE FACTURA GENERADA A LA BASE DE CONSULTAS
    Public Function GuardarNumeroFactura()
        ' Writes the note number from Label24 to nro1 on every row of consultas, since the UPDATE
        ' has no WHERE, and closes this form when the command succeeds. A failure shows a message
        ' and leaves the form open.
        Try

            conexfac.Open()
            Dim queryinsertnumero As String = "UPDATE consultas set nro1=@nro1"
            Dim cmd As New OleDbCommand(queryinsertnumero, conexfac)
            ' OleDb binds parameters by position, not by name, so the order of AddWithValue calls
            ' must match the placeholders in the SQL.
            cmd.Parameters.AddWithValue("@nro1", Label24.Text)
            ' ExecuteScalar returns Nothing for a statement without a result set, which CType
            ' turns into 0; the value is not used.
            Dim valor = CType(cmd.ExecuteScalar(), Integer)

            Me.Close()
        Catch ex As Exception
            MsgBox("NO SE PUDO GUARDAR NUMERO DE NOTA CREDITO ELECTRONICA")
        Finally
            conexfac.Close()
        End Try
    End Function

    '## GUARDAR NOTA CREDITO
    Public Function GuardarNotaCreditoA()
        ' Inserts the note header into remitos from VentaAFIP's customer and amount fields plus
        ' the labels filled by RegistrarNotaCreditoAB. It returns True once the command runs; any
        ' failure shows a message and returns False, so btnAceptar stops before the item rows.
        Try

            conexfac.Open()
            Dim sqlquery As String = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,ciudad,provincia,mes,operacion,dolar,fecha,total,neto,iva,neto10,iva10,neto21,iva21,nro,cae,vto,tipocomp,nroletra,letletra,codigoqr,letranro) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@ciudad,@provincia,@mes,@operacion,@dolar,@fecha,@total,@neto,@iva,@neto10,@iva10,@neto21,@iva21,@nro,@cae,@vto,@tipocomp,@nroletra,@letletra,@codigoqr,@letranro)"
            Dim cmd As New OleDbCommand(sqlquery, conexfac)

            ' Parameters are added in the exact column order of the INSERT, because OleDb binds
            ' them by position.
            cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
            cmd.Parameters.AddWithValue("@razonsoc", VentaAFIP.TextBox11.Text)
            cmd.Parameters.AddWithValue("@cuit", VentaAFIP.TextBox12.Text)
            cmd.Parameters.AddWithValue("@tipoiva", VentaAFIP.ComboBox1.Text)
            cmd.Parameters.AddWithValue("@domicilio", VentaAFIP.TextBox13.Text)
            cmd.Parameters.AddWithValue("@ciudad", VentaAFIP.TextBox14.Text)
            cmd.Parameters.AddWithValue("@provincia", VentaAFIP.TextBox15.Text)

            ' The mes column holds the full month name of the sale date in the current culture,
            ' from Format with "MMMM". Date text that CDate cannot read throws into the Catch.
            Dim fechamm As Date = CDate(VentaAFIP.txtFecha.Text)
            cmd.Parameters.AddWithValue("@mes", Format(fechamm, "MMMM"))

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

            ' nro, nroletra and letranro all come from Label24: for note 42 they become 42,
            ' 00000042 and A00000042. vto is the dd/MM/yyyy form from Label32.
            cmd.Parameters.AddWithValue("@nro", Label24.Text)
            cmd.Parameters.AddWithValue("@cae", Label25.Text)
            cmd.Parameters.AddWithValue("@vto", Label32.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "NotaCre A")
            cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
            cmd.Parameters.AddWithValue("@letletra", "A")
            cmd.Parameters.AddWithValue("@codigoqr", Label33.Text)
            cmd.Parameters.AddWithValue("@letranro", "A" + Label24.Text.PadLeft(8, "0"))

            Dim valor = CType(cmd.ExecuteScalar(), Integer)
            Return True
        Catch ex As Exception
            MsgBox("NO SE PUDO GENERAR LA NOTA CREDITO 'A' ELECTRONICA")
            Return False
        Finally
            conexfac.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same insert as GuardarNotaCreditoA, with "NotaCre B" and the letter B in tipocomp, letletra
    ''' and letranro. Its True or False result drives the same early stop in btnAceptar.
    ''' </summary>
    Public Function GuardarNotaCreditoB()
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

            Dim fechamm As Date = CDate(VentaAFIP.txtFecha.Text)
            cmd.Parameters.AddWithValue("@mes", Format(fechamm, "MMMM"))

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
            cmd.Parameters.AddWithValue("@tipocomp", "NotaCre B")
            cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
            cmd.Parameters.AddWithValue("@letletra", "B")
            cmd.Parameters.AddWithValue("@codigoqr", Label33.Text)
            cmd.Parameters.AddWithValue("@letranro", "B" + Label24.Text.PadLeft(8, "0"))

            Dim valor = CType(cmd.ExecuteScalar(), Integer)
            Return True
        Catch ex As Exception
            MsgBox("NO SE PUDO GENERAR LA NOTA CREDITO 'B' ELECTRONICA")
            Return False
        Finally
            conexfac.Close()
        End Try
    End Function
#Region "Para facturas tipo C"
    ''' <summary>
    ''' Leaves out dolar and the per-rate neto and iva columns. It returns no value, and a failure
    ''' only shows a message.
    ''' </summary>
    Public Function GuardarNotaCreditoC()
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

            Dim fechamm As Date = CDate(VentaAFIP.txtFecha.Text)
            cmd.Parameters.AddWithValue("@mes", Format(fechamm, "MMMM"))

            cmd.Parameters.AddWithValue("@operacion", VentaAFIP.Label8.Text)
            cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)

            cmd.Parameters.AddWithValue("@total", VentaAFIP.lblTotal.Text)
            cmd.Parameters.AddWithValue("@neto", VentaAFIP.lblNeto.Text)
            cmd.Parameters.AddWithValue("@iva", VentaAFIP.lblIva.Text)

            cmd.Parameters.AddWithValue("@nro", Label24.Text)
            cmd.Parameters.AddWithValue("@cae", Label25.Text)
            cmd.Parameters.AddWithValue("@vto", Label32.Text)
            cmd.Parameters.AddWithValue("@tipocomp", "NotaCre C")
            cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
            cmd.Parameters.AddWithValue("@letletra", "C")
            cmd.Parameters.AddWithValue("@codigoqr", Label33.Text)
            cmd.Parameters.AddWithValue("@letranro", "C" + Label24.Text.PadLeft(8, "0"))

            Dim valor = CType(cmd.ExecuteScalar(), Integer)
        Catch ex As Exception
            MsgBox("NO SE PUDO GENERAR LA NOTA CREDITO 'C' ELECTRONICA")
        Finally
            conexfac.Close()
        End Try
    End Function
#End Region
    '## GUARDAR ARTICULOS EN NOTA DE CREDITO
    Public Function GuardarNotaCreditoAArticulos()
        ' Reads rows 0 to 49 by index, so the grid needs at least 50 rows; a missing row propagates
        ' to the caller. A failed insert shows a message and ends the lines, and the caller goes on.
        For k As Integer = 0 To 49

            ' Rows whose first cell is empty are skipped, and renglon keeps the grid position k +
            ' 1, so skipped rows leave gaps in the numbering.
            If VentaAFIP.DataGridView2.Rows(k).Cells(0).Value <> "" Then

                ' The connection is opened for each row before the Try, so an Open failure is not
                ' caught here; Finally closes it after each row.
                conexfac.Open()
                Try
                    Dim sqlquery As String = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tributo,tributototal,rubro,codbarra,tipocomp,estado,codcli,letranro) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tributo,@tributototal,@rubro,@codbarra,@tipocomp,@estado,@codcli,@letranro)"
                    Dim cmd As New OleDbCommand(sqlquery, conexfac)

                    cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
                    cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)
                    ' Each row stamps the current time separately, so the rows of one note can
                    ' carry different seconds.
                    cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmd.Parameters.AddWithValue("@dolar", 0)
                    cmd.Parameters.AddWithValue("@renglon", k + 1)
                    cmd.Parameters.AddWithValue("@codigo", VentaAFIP.DataGridView2.Rows(k).Cells(0).Value)
                    cmd.Parameters.AddWithValue("@descripcion", VentaAFIP.DataGridView2.Rows(k).Cells(1).Value)
                    cmd.Parameters.AddWithValue("@cantidad", VentaAFIP.DataGridView2.Rows(k).Cells(2).Value)
                    cmd.Parameters.AddWithValue("@unitario", VentaAFIP.DataGridView2.Rows(k).Cells(3).Value)
                    cmd.Parameters.AddWithValue("@total", VentaAFIP.DataGridView2.Rows(k).Cells(4).Value)
                    cmd.Parameters.AddWithValue("@iva", VentaAFIP.DataGridView2.Rows(k).Cells(5).Value)
                    cmd.Parameters.AddWithValue("@neto", VentaAFIP.DataGridView2.Rows(k).Cells(6).Value)
                    cmd.Parameters.AddWithValue("@tasaiva", VentaAFIP.DataGridView2.Rows(k).Cells(7).Value)
                    cmd.Parameters.AddWithValue("@totalneto", VentaAFIP.DataGridView2.Rows(k).Cells(8).Value)
                    ' Cell 10 feeds tributo and cell 9 feeds tributototal. The cell indexes must
                    ' follow the column layout of VentaAFIP's grid.
                    cmd.Parameters.AddWithValue("@tributo", VentaAFIP.DataGridView2.Rows(k).Cells(10).Value)
                    cmd.Parameters.AddWithValue("@tributototal", VentaAFIP.DataGridView2.Rows(k).Cells(9).Value)
                    cmd.Parameters.AddWithValue("@rubro", VentaAFIP.DataGridView2.Rows(k).Cells(11).Value)
                    cmd.Parameters.AddWithValue("@codbarra", VentaAFIP.DataGridView2.Rows(k).Cells(12).Value)
                    cmd.Parameters.AddWithValue("@tipocomp", "NotaCre A")
                    cmd.Parameters.AddWithValue("@estado", "Emitido")
                    cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
                    ' letranro and nroletra repeat the values written to remitos for the same
                    ' note.
                    cmd.Parameters.AddWithValue("@letranro", "A" + Label24.Text.PadLeft(8, "0"))

                    Dim valor = CType(cmd.ExecuteScalar(), Integer)
                Catch ex As Exception
                    MsgBox("NO SE PUDO GUARDAR LOS ARTICULOS DE LA NOTA CREDITO 'A' ELECTRONICA")
                    Exit For
                Finally
                    conexfac.Close()
                End Try
            End If
        Next
    End Function

    ''' <summary>
    ''' Same loop and columns as GuardarNotaCreditoAArticulos, tagged with B, and reads the grid
    ''' rows 0 to 49 by index in the same way.
    ''' </summary>
    Public Function GuardarNotaCreditoBArticulos()
        For k As Integer = 0 To 49

            If VentaAFIP.DataGridView2.Rows(k).Cells(0).Value <> "" Then

                conexfac.Open()
                Try
                    Dim sqlquery As String = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tributo,tributototal,rubro,codbarra,tipocomp,estado,codcli,letranro) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tributo,@tributototal,@rubro,@codbarra,@tipocomp,@estado,@codcli,@letranro)"
                    Dim cmd As New OleDbCommand(sqlquery, conexfac)


                    cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
                    cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)
                    cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmd.Parameters.AddWithValue("@dolar", 0)
                    cmd.Parameters.AddWithValue("@renglon", k + 1)
                    cmd.Parameters.AddWithValue("@codigo", VentaAFIP.DataGridView2.Rows(k).Cells(0).Value)
                    cmd.Parameters.AddWithValue("@descripcion", VentaAFIP.DataGridView2.Rows(k).Cells(1).Value)
                    cmd.Parameters.AddWithValue("@cantidad", VentaAFIP.DataGridView2.Rows(k).Cells(2).Value)
                    cmd.Parameters.AddWithValue("@unitario", VentaAFIP.DataGridView2.Rows(k).Cells(3).Value)
                    cmd.Parameters.AddWithValue("@total", VentaAFIP.DataGridView2.Rows(k).Cells(4).Value)
                    cmd.Parameters.AddWithValue("@iva", VentaAFIP.DataGridView2.Rows(k).Cells(5).Value)
                    cmd.Parameters.AddWithValue("@neto", VentaAFIP.DataGridView2.Rows(k).Cells(6).Value)
                    cmd.Parameters.AddWithValue("@tasaiva", VentaAFIP.DataGridView2.Rows(k).Cells(7).Value)
                    cmd.Parameters.AddWithValue("@totalneto", VentaAFIP.DataGridView2.Rows(k).Cells(8).Value)

                    cmd.Parameters.AddWithValue("@tributo", VentaAFIP.DataGridView2.Rows(k).Cells(10).Value)
                    cmd.Parameters.AddWithValue("@tributototal", VentaAFIP.DataGridView2.Rows(k).Cells(9).Value)
                    cmd.Parameters.AddWithValue("@rubro", VentaAFIP.DataGridView2.Rows(k).Cells(11).Value)
                    cmd.Parameters.AddWithValue("@codbarra", VentaAFIP.DataGridView2.Rows(k).Cells(12).Value)
                    cmd.Parameters.AddWithValue("@tipocomp", "NotaCre B")
                    cmd.Parameters.AddWithValue("@estado", "Emitido")
                    cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
                    cmd.Parameters.AddWithValue("@letranro", "B" + Label24.Text.PadLeft(8, "0"))

                    Dim valor = CType(cmd.ExecuteScalar(), Integer)
                Catch ex As Exception
                    MsgBox("NO SE PUDO GUARDAR LOS ARTICULOS DE LA NOTA CREDITO 'B' ELECTRONICA")
                    Exit For
                Finally
                    conexfac.Close()
                End Try
            End If
        Next
    End Function
#Region "Para facturas tipo C"
    ''' <summary>
    ''' Leaves out the tributo, tributototal, rubro and codbarra columns, and writes 1 into dolar
    ''' where the A and B versions write 0.
    ''' </summary>
    Public Function GuardarNotaCreditoCArticulos()
        For k As Integer = 0 To 49

            If VentaAFIP.DataGridView2.Rows(k).Cells(0).Value <> "" Then
                conexfac.Open()
                Try
                    Dim sqlquery As String = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tipocomp,estado,codcli,letranro) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tipocomp,@estado,@codcli,@letranro)"
                    Dim cmd As New OleDbCommand(sqlquery, conexfac)

                    cmd.Parameters.AddWithValue("@nroletra", Label24.Text.PadLeft(8, "0"))
                    cmd.Parameters.AddWithValue("@fecha", VentaAFIP.txtFecha.Text)
                    cmd.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmd.Parameters.AddWithValue("@dolar", 1)
                    cmd.Parameters.AddWithValue("@renglon", k + 1)
                    cmd.Parameters.AddWithValue("@codigo", VentaAFIP.DataGridView2.Rows(k).Cells(0).Value)
                    cmd.Parameters.AddWithValue("@descripcion", VentaAFIP.DataGridView2.Rows(k).Cells(1).Value)
                    cmd.Parameters.AddWithValue("@cantidad", VentaAFIP.DataGridView2.Rows(k).Cells(2).Value)
                    cmd.Parameters.AddWithValue("@unitario", VentaAFIP.DataGridView2.Rows(k).Cells(3).Value)
                    cmd.Parameters.AddWithValue("@total", VentaAFIP.DataGridView2.Rows(k).Cells(4).Value)
                    cmd.Parameters.AddWithValue("@iva", VentaAFIP.DataGridView2.Rows(k).Cells(5).Value)
                    cmd.Parameters.AddWithValue("@neto", VentaAFIP.DataGridView2.Rows(k).Cells(6).Value)
                    cmd.Parameters.AddWithValue("@tasaiva", VentaAFIP.DataGridView2.Rows(k).Cells(7).Value)
                    cmd.Parameters.AddWithValue("@totalneto", VentaAFIP.DataGridView2.Rows(k).Cells(8).Value)
                    cmd.Parameters.AddWithValue("@tipocomp", "NotaCre C")
                    cmd.Parameters.AddWithValue("@estado", "Emitido")
                    cmd.Parameters.AddWithValue("@codcli", VentaAFIP.TextBox10.Text)
                    cmd.Parameters.AddWithValue("@letranro", "C" + Label24.Text.PadLeft(8, "0"))

                    Dim valor = CType(cmd.ExecuteScalar(), Integer)
                Catch ex As Exception
                    MsgBox("NO SE PUDO GUARDAR LOS ARTICULOS DE LA NOTA CREDITO 'C' ELECTRONICA")
                    Exit For
                Finally
                    conexfac.Close()
                End Try
            End If
        Next
    End Function
#End Region

    '## FUNCION QUE SACA EL DIGITO VERIFICADOR COMO TECLA BARRA
    Public Function SacarDigitoVerificador()

        ' Computes a modulo-10 check digit over this string. Digits at odd positions are summed
        ' and tripled, digits at even positions are added, and the result is the distance to the
        ' next multiple of ten. For "1234": (1 + 3) × 3 = 12, plus 2 + 4 gives 18, and 20 − 18 =
        ' 2. Any non-digit character makes CDbl throw, and there is no Try here.
        textdigitoverificador = MyCuitTX.Text & "110003" & Label25.Text & Label26.Text

        Dim Suma, Suma1, contador As Integer
        Dim n As Double

        Suma = 0
        ' Mid is 1-based, so n = 1, 3, 5 and so on are the odd positions. n is a Double because it
        ' is reused below for the total.
        For n = 1 To Len(textdigitoverificador) Step 2
            Suma = CInt(Suma + CDbl(Mid(textdigitoverificador, CInt(n), 1)))
        Next

        Suma = Suma * 3

        Suma1 = 0
        For n = 2 To Len(textdigitoverificador) Step 2
            Suma1 = CInt(Suma1 + CDbl(Mid(textdigitoverificador, CInt(n), 1)))
        Next

        n = Suma + Suma1
        contador = 0

        ' Counts up one at a time until n is divisible by ten: 53 takes 7 steps to reach 60, and
        ' 50 takes none.
        Do Until Int(n / 10) * 10 = n ' Ésto consigue el sgte. múltiplo de diez.
            n = n + 1
            contador = contador + 1
        Loop
        ' The result goes to the shared field; the function itself returns nothing.
        digitoverificador = contador
    End Function

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Saves only the number, and the form closes when that succeeds.
        GuardarNumeroFactura()
    End Sub

    ''' <summary>
    ''' The order matters. RegistrarNotaCreditoAB fills Label24, Label25, Label26, Label32 and
    ''' Label33, which the saves read. GuardarCodigoQR writes the PNG at Label33, which the receipt
    ''' later loads through VentaAFIP.txtQR. A note that AFIP does not authorise, or whose header is not
    ''' saved, stops here with the form open, so it can be accepted again.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' esperePlis stays visible through the sequence and is closed on either exit.
        esperePlis.Show()

        If VentaAFIP.ComboBox1.Text = "RESP. INSCRIPTO" Then
            If Not (RegistrarNotaCreditoAB() AndAlso GuardarNotaCreditoA()) Then
                esperePlis.Close()
                Return
            End If
            ' The article and number saves report failures only by message, so the flow continues
            ' to printing after them. GuardarCodigoQR has no Try, so a failure writing the PNG
            ' leaves this handler.
            GuardarNotaCreditoAArticulos()
            GuardarCodigoQR()
            GuardarNumeroFactura()
            ' Shown again after GuardarNumeroFactura, which closes this form on success, so the
            ' wait window stays up while the ticket prints.
            esperePlis.Show()
            Dim pd As New PrintDocument
            AddHandler pd.PrintPage, AddressOf print_FacturaA
            ' Print raises PrintPage once. The handler reads only VentaAFIP's fields and the PNG
            ' named in txtQR, so it does not depend on this form's labels.
            pd.Print()
        Else
            If Not (RegistrarNotaCreditoAB() AndAlso GuardarNotaCreditoB()) Then
                esperePlis.Close()
                Return
            End If
            GuardarNotaCreditoBArticulos()
            GuardarCodigoQR()
            GuardarNumeroFactura()
            esperePlis.Show()
            Dim pd2 As New PrintDocument
            AddHandler pd2.PrintPage, AddressOf print_FacturaB
            pd2.Print()
        End If

        ' By this point the note has been registered, stored and printed, so both forms are
        ' closed.
        Me.Close()
        VentaAFIP.Close()
        esperePlis.Close()

    End Sub
#Region "CODIGO QR"
    ''' <summary>
    ''' Builds the AFIP QR payload from the labels and combos, serializes it to JSON and
    ''' Base64-encodes it into the query string of AFIP's QR address. It then saves the code as a
    ''' PNG at the path in Label33. Label24, Label25 and Label33 must already hold the note number,
    ''' the CAE and the path.
    ''' </summary>
    Private Sub GuardarCodigoQR()

        ' txtFecha is read by character position as dd/MM/yyyy, with the day at 0, the month at 3
        ' and the year at 6, and is rearranged to yyyy-MM-dd. A shorter text makes Substring
        ' throw.
        Dim anio As String = VentaAFIP.txtFecha.Text.Substring(6, 4)
        Dim mes As String = VentaAFIP.txtFecha.Text.Substring(3, 2)
        Dim dia As String = VentaAFIP.txtFecha.Text.Substring(0, 2)
        Dim fechaQR As String
        fechaQR = String.Concat(anio, "-", mes, "-", dia)
        ' CREAMOS UN OBJETO DE TIPO QR_DATOS_MODEL
        Dim datoqr = New QR_DATOS_MODEL()
        With datoqr
            Dim pv = CType(ptos_venta_cm.SelectedItem, WSFE.PtoVenta)

            Dim tc = CType(TiposComprobantesCMB.SelectedItem, WSFE.CbteTipo)
            ' Numeric values such as 1 and the Nro and Id fields are converted to text by the
            ' String properties.
            .Ver = 1
            .Fecha = fechaQR
            .Cuit = MyCuitTX.Text
            .PtoVta = pv.Nro
            .TipoCmp = tc.Id
            .NroCmp = Label24.Text
            ' Importe is the label text as displayed, so its decimal separator follows whatever
            ' VentaAFIP shows.
            .Importe = VentaAFIP.lblTotal.Text
            .Moneda = "PES"
            .Ctz = "1"
            Dim td = CType(TipoDocCMB.SelectedItem, WSFE.DocTipo)
            .TipoDocRec = td.Id
            .NroDocRec = VentaAFIP.TextBox12.Text
            .TipoCodAut = "E"
            .CodAut = Label25.Text
        End With

        ' SERIALIZAMOS EL OBJETO QR_DATOS_MODEL A TIPO JSON
        Dim jsonTexto As String = Newtonsoft.Json.JsonConvert.SerializeObject(datoqr)
        ' PASAMOS EL JSON A BASE64
        Dim base64 As String = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(jsonTexto))
        ' SETEAMOS EL JSON A BASE 64 AL INSERTAR AL LINK
        Dim urlcompleto As String = "https://www.afip.gob.ar/fe/qr/?p=" + base64
        ' LUEGO USAMOS ESE LINK PARA GENERA EL QR
        Dim qrGenerator As New QRCoder.QRCodeGenerator()

        ' ECC level Q is used, and -1 lets QRCoder choose the smallest version that fits.
        Dim qrCodeData = qrGenerator.CreateQrCode(urlcompleto, QRCoder.QRCodeGenerator.ECCLevel.Q, False, False, QRCoder.QRCodeGenerator.EciMode.Default, -1)
        ' GetGraphic(1) below draws one pixel per module, the smallest image, which the print
        ' handlers draw at that size.
        Dim qrCode = New QRCoder.QRCode(qrCodeData)
        ' GENERAMOS EL CODIGO QR A TIPO Bitmap
        Dim qrCodeImage = qrCode.GetGraphic(1)
        ' The PNG is written where RegistrarNotaCreditoAB or BuscarUltimo pointed Label33, the
        ' same path VentaAFIP.txtQR holds for printing.
        qrCodeImage.Save(Label33.Text, System.Drawing.Imaging.ImageFormat.Png)
    End Sub
#End Region
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Regenerates the PNG from the current labels, for example after BuscarUltimo has
        ' recovered an earlier note.
        GuardarCodigoQR()
    End Sub

    ''' <summary>
    ''' The three radio buttons map to TipoConcepto positions 0, 1 and 2. Only the newly checked
    ''' button acts, since each handler also fires when its button is cleared.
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

    Private Sub lblImporte_DoubleClick(sender As Object, e As EventArgs) Handles lblImporte.DoubleClick
        Me.Location = New Point(310, 0)
        Me.Size = New Size(810, 740)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Reprints through VentaAFIP's own print document, not through the ticket handlers here.
        esperePlis.Show()
        VentaAFIP.HojaImpresion.Print()
        esperePlis.Close()
    End Sub

#Region "Impresion Notas Credito A y B"
    ''' <summary>
    ''' Draws the whole A ticket on one page from top to bottom, moving y down by a fixed step after
    ''' each line. It reads only VentaAFIP's fields and the QR PNG, so it can run after this form
    ''' has closed. Any exception, such as a missing PNG, shows a message, and the page keeps what
    ''' was drawn so far.
    ''' </summary>
    Public Function print_FacturaA(sender As Object, e As PrintPageEventArgs)
        Try
            Dim fuente As New Font("Consolas", 8)
            Dim fuente2 As New Font("Arial", 10, FontStyle.Bold)
            Dim fuente3 As New Font("Arial", 12, FontStyle.Bold)
            Dim y As Integer = 0

            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 20
            e.Graphics.DrawString("EL WELVOZO", fuente3, Brushes.Black, 70, y)
            y += 30
            e.Graphics.DrawString("DRAREREX GARROVEX", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("CUIT: 00000000000", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("CALLE EJEMPLO 123", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("LOCALIDAD EJEMPLO - PROVINCIA", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("Inicio de Actividades 25/03/13", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("IVA RESPONSABLE INSCRIPTO", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 20
            e.Graphics.DrawString("Nota Credito A (Codigo 03)", fuente3, Brushes.Black, 10, y)
            y += 20
            ' The part before the dash is fixed text, not taken from ptos_venta_cm.
            e.Graphics.DrawString("Numero: 0006 - " + VentaAFIP.txtRemito.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("Fecha: " + VentaAFIP.txtFecha.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("Hora: " + DateTime.Now.ToShortTimeString, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 20
            e.Graphics.DrawString(VentaAFIP.TextBox11.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString(VentaAFIP.TextBox12.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString(VentaAFIP.ComboBox1.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString(VentaAFIP.TextBox13.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString(VentaAFIP.TextBox14.Text + " - " + VentaAFIP.TextBox15.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 5

            ' Each filled row takes two lines. The first shows quantity × net unit price = net
            ' total from cells 2, 6 and 8, the cells saved as cantidad, neto and totalneto; the
            ' second shows the description. Empty rows add no space.
            For i As Integer = 0 To 49

                If VentaAFIP.DataGridView2.Rows(i).Cells(0).Value <> "" Then
                    y += 15
                    Dim pos1 = (VentaAFIP.DataGridView2.Rows(i).Cells(2).Value & " x " & VentaAFIP.DataGridView2.Rows(i).Cells(6).Value & " = ")
                    Dim pos2 = VentaAFIP.DataGridView2.Rows(i).Cells(8).Value

                    e.Graphics.DrawString(pos1, fuente, Brushes.Black, 0, y)
                    e.Graphics.DrawString(pos2, fuente, Brushes.Black, 240, y)
                    y += 15
                    Dim pos3 = VentaAFIP.DataGridView2.Rows(i).Cells(1).Value
                    e.Graphics.DrawString(pos3, fuente, Brushes.Black, 0, y)
                End If
            Next
            y += 20
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 30
            ' Both IVA lines are printed even when one rate is zero.
            e.Graphics.DrawString("TOTAL NETO $ " + VentaAFIP.lblNeto.Text, fuente, Brushes.Black, 10, y)
            y += 20
            e.Graphics.DrawString("TOTAL IVA 21% $ " + VentaAFIP.txtIva21.Text, fuente, Brushes.Black, 10, y)
            y += 20
            e.Graphics.DrawString("TOTAL IVA 10,5% $ " + VentaAFIP.txtIva10.Text, fuente, Brushes.Black, 10, y)
            y += 20
            e.Graphics.DrawString("TOTAL $ " + VentaAFIP.lblTotal.Text, fuente3, Brushes.Black, 60, y)
            y += 20
            ' Using disposes the image at once, releasing the lock Image.FromFile keeps on the
            ' PNG, so the file can be written again later.
            Using qr = Image.FromFile(VentaAFIP.txtQR.Text)
                e.Graphics.DrawImage(qr, 10, y)
            End Using
            y += 30
            e.Graphics.DrawString("CAE: " + VentaAFIP.txtCae.Text, fuente2, Brushes.Black, 110, y)
            y += 20
            e.Graphics.DrawString("Vto CAE: " + VentaAFIP.txtVtoCae.Text, fuente2, Brushes.Black, 110, y)
            y += 30
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)

            ' Everything is drawn on one page; rows past its bottom edge are not carried to
            ' another page.
            e.HasMorePages = False
        Catch ex As Exception
            MessageBox.Show("ERROR: " & ex.Message, "Administrador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Same layout as print_FacturaA with the B heading and no net or IVA lines. Item rows show
    ''' quantity × unit price = total from cells 2, 3 and 4.
    ''' </summary>
    Public Function print_FacturaB(sender As Object, e As PrintPageEventArgs)
        Try
            Dim fuente As New Font("Consolas", 8) '8
            Dim fuente2 As New Font("Arial", 10, FontStyle.Bold) '------
            Dim fuente3 As New Font("Arial", 12, FontStyle.Bold)
            Dim y As Integer = 0

            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 20
            e.Graphics.DrawString("EL WELVOZO", fuente3, Brushes.Black, 70, y)
            y += 30
            e.Graphics.DrawString("DRAREREX GARROVEX", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("CUIT: 00000000000", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("CALLE EJEMPLO 123", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("LOCALIDAD EJEMPLO - PROVINCIA", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("Inicio de Actividades 25/03/13", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("IVA RESPONSABLE INSCRIPTO", fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 20
            e.Graphics.DrawString("Nota Credito B (Codigo 08)", fuente3, Brushes.Black, 10, y)
            y += 20
            e.Graphics.DrawString("Numero: 0006 - " + VentaAFIP.txtRemito.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("Fecha: " + VentaAFIP.txtFecha.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("Hora: " + DateTime.Now.ToShortTimeString, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 20
            e.Graphics.DrawString(VentaAFIP.TextBox11.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString(VentaAFIP.TextBox12.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString(VentaAFIP.ComboBox1.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString(VentaAFIP.TextBox13.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString(VentaAFIP.TextBox14.Text + " - " + VentaAFIP.TextBox15.Text, fuente, Brushes.Black, 10, y)
            y += 15
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 5

            For i As Integer = 0 To 49

                If VentaAFIP.DataGridView2.Rows(i).Cells(0).Value <> "" Then
                    y += 15
                    Dim pos1 = (VentaAFIP.DataGridView2.Rows(i).Cells(2).Value & " x " & VentaAFIP.DataGridView2.Rows(i).Cells(3).Value & " = ")
                    Dim pos2 = VentaAFIP.DataGridView2.Rows(i).Cells(4).Value

                    e.Graphics.DrawString(pos1, fuente, Brushes.Black, 0, y)
                    e.Graphics.DrawString(pos2, fuente, Brushes.Black, 240, y)
                    y += 15
                    Dim pos3 = VentaAFIP.DataGridView2.Rows(i).Cells(1).Value
                    e.Graphics.DrawString(pos3, fuente, Brushes.Black, 0, y)
                End If
            Next
            y += 20
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)
            y += 20
            e.Graphics.DrawString("TOTAL $ " + VentaAFIP.lblTotal.Text, fuente3, Brushes.Black, 60, y)
            y += 20
            Using qr = Image.FromFile(VentaAFIP.txtQR.Text)
                e.Graphics.DrawImage(qr, 10, y)
            End Using
            y += 30
            e.Graphics.DrawString("CAE: " + VentaAFIP.txtCae.Text, fuente2, Brushes.Black, 110, y)
            y += 20
            e.Graphics.DrawString("Vto CAE: " + VentaAFIP.txtVtoCae.Text, fuente2, Brushes.Black, 110, y)
            y += 30
            e.Graphics.DrawString("_____________________________________", fuente2, Brushes.Black, 0, y)

            e.HasMorePages = False
        Catch ex As Exception
            MessageBox.Show("ERROR: " & ex.Message, "Administrador", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Clicking this label saves the grid rows as B items for the note number in Label24, outside
    ''' the accept sequence.
    ''' </summary>
    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles Label17.Click
        GuardarNotaCreditoBArticulos()
    End Sub

    Private Sub txtNumFac_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumFac.KeyPress
        ' Accepts digits and control keys such as Backspace and rejects everything else. Enter is
        ' marked handled as well, so it is not passed on to the box.
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
        End If
    End Sub
End Class
