<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CajaDiariaAFIP1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CargaBtn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TiposComprobantesCMB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TipoConcepto = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MyCuitTX = New System.Windows.Forms.TextBox()
        Me.ptos_venta_cm = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TipoDocCMB = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MonedaCMB = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TipoIVACmb = New System.Windows.Forms.ComboBox()
        Me.DocTX = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NroCbteTX = New System.Windows.Forms.TextBox()
        Me.FechaDTP = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NetoTX = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ImpIvaTx = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TotalTx = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.VtoDTP = New System.Windows.Forms.DateTimePicker()
        Me.VtoCB = New System.Windows.Forms.CheckBox()
        Me.CalcBtn = New System.Windows.Forms.Button()
        Me.NetoRB = New System.Windows.Forms.RadioButton()
        Me.TotalRB = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Resultado = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.testing_rb = New System.Windows.Forms.RadioButton()
        Me.produccion_rb = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.lblImporte = New System.Windows.Forms.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtNumFac = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CargaBtn
        '
        Me.CargaBtn.Location = New System.Drawing.Point(291, 186)
        Me.CargaBtn.Name = "CargaBtn"
        Me.CargaBtn.Size = New System.Drawing.Size(75, 44)
        Me.CargaBtn.TabIndex = 0
        Me.CargaBtn.Text = "Cargar"
        Me.CargaBtn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(85, 269)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Pto Venta"
        '
        'TiposComprobantesCMB
        '
        Me.TiposComprobantesCMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TiposComprobantesCMB.FormattingEnabled = True
        Me.TiposComprobantesCMB.Location = New System.Drawing.Point(145, 292)
        Me.TiposComprobantesCMB.Name = "TiposComprobantesCMB"
        Me.TiposComprobantesCMB.Size = New System.Drawing.Size(224, 21)
        Me.TiposComprobantesCMB.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(85, 295)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Tipo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(85, 334)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Concepto"
        '
        'TipoConcepto
        '
        Me.TipoConcepto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TipoConcepto.FormattingEnabled = True
        Me.TipoConcepto.Location = New System.Drawing.Point(145, 331)
        Me.TipoConcepto.Name = "TipoConcepto"
        Me.TipoConcepto.Size = New System.Drawing.Size(224, 21)
        Me.TipoConcepto.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(83, 234)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Mi CUIT"
        '
        'MyCuitTX
        '
        Me.MyCuitTX.Location = New System.Drawing.Point(143, 231)
        Me.MyCuitTX.Name = "MyCuitTX"
        Me.MyCuitTX.Size = New System.Drawing.Size(121, 20)
        Me.MyCuitTX.TabIndex = 2
        '
        'ptos_venta_cm
        '
        Me.ptos_venta_cm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ptos_venta_cm.FormattingEnabled = True
        Me.ptos_venta_cm.Location = New System.Drawing.Point(145, 266)
        Me.ptos_venta_cm.Name = "ptos_venta_cm"
        Me.ptos_venta_cm.Size = New System.Drawing.Size(224, 21)
        Me.ptos_venta_cm.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(85, 361)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Tipo Doc"
        '
        'TipoDocCMB
        '
        Me.TipoDocCMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TipoDocCMB.FormattingEnabled = True
        Me.TipoDocCMB.Location = New System.Drawing.Point(145, 358)
        Me.TipoDocCMB.Name = "TipoDocCMB"
        Me.TipoDocCMB.Size = New System.Drawing.Size(224, 21)
        Me.TipoDocCMB.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(409, 203)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Moneda"
        '
        'MonedaCMB
        '
        Me.MonedaCMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MonedaCMB.FormattingEnabled = True
        Me.MonedaCMB.Location = New System.Drawing.Point(469, 200)
        Me.MonedaCMB.Name = "MonedaCMB"
        Me.MonedaCMB.Size = New System.Drawing.Size(224, 21)
        Me.MonedaCMB.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(439, 259)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "IVA"
        '
        'TipoIVACmb
        '
        Me.TipoIVACmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TipoIVACmb.FormattingEnabled = True
        Me.TipoIVACmb.Location = New System.Drawing.Point(469, 256)
        Me.TipoIVACmb.Name = "TipoIVACmb"
        Me.TipoIVACmb.Size = New System.Drawing.Size(224, 21)
        Me.TipoIVACmb.TabIndex = 3
        '
        'DocTX
        '
        Me.DocTX.Location = New System.Drawing.Point(145, 385)
        Me.DocTX.Name = "DocTX"
        Me.DocTX.Size = New System.Drawing.Size(224, 20)
        Me.DocTX.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(85, 388)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Doc"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(85, 414)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Nro Cbte"
        '
        'NroCbteTX
        '
        Me.NroCbteTX.Location = New System.Drawing.Point(145, 411)
        Me.NroCbteTX.Name = "NroCbteTX"
        Me.NroCbteTX.ReadOnly = True
        Me.NroCbteTX.Size = New System.Drawing.Size(224, 20)
        Me.NroCbteTX.TabIndex = 4
        '
        'FechaDTP
        '
        Me.FechaDTP.Location = New System.Drawing.Point(145, 437)
        Me.FechaDTP.Name = "FechaDTP"
        Me.FechaDTP.Size = New System.Drawing.Size(200, 20)
        Me.FechaDTP.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(85, 443)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Fecha"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(395, 230)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Importe Neto"
        '
        'NetoTX
        '
        Me.NetoTX.Location = New System.Drawing.Point(469, 227)
        Me.NetoTX.Name = "NetoTX"
        Me.NetoTX.Size = New System.Drawing.Size(224, 20)
        Me.NetoTX.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(401, 286)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Importe IVA"
        '
        'ImpIvaTx
        '
        Me.ImpIvaTx.Location = New System.Drawing.Point(469, 283)
        Me.ImpIvaTx.Name = "ImpIvaTx"
        Me.ImpIvaTx.ReadOnly = True
        Me.ImpIvaTx.Size = New System.Drawing.Size(224, 20)
        Me.ImpIvaTx.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(394, 312)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Importe Total"
        '
        'TotalTx
        '
        Me.TotalTx.Location = New System.Drawing.Point(469, 309)
        Me.TotalTx.Name = "TotalTx"
        Me.TotalTx.ReadOnly = True
        Me.TotalTx.Size = New System.Drawing.Size(224, 20)
        Me.TotalTx.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(85, 469)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Vto"
        '
        'VtoDTP
        '
        Me.VtoDTP.Enabled = False
        Me.VtoDTP.Location = New System.Drawing.Point(169, 463)
        Me.VtoDTP.Name = "VtoDTP"
        Me.VtoDTP.Size = New System.Drawing.Size(200, 20)
        Me.VtoDTP.TabIndex = 5
        '
        'VtoCB
        '
        Me.VtoCB.AutoSize = True
        Me.VtoCB.Location = New System.Drawing.Point(145, 468)
        Me.VtoCB.Name = "VtoCB"
        Me.VtoCB.Size = New System.Drawing.Size(15, 14)
        Me.VtoCB.TabIndex = 6
        Me.VtoCB.UseVisualStyleBackColor = True
        '
        'CalcBtn
        '
        Me.CalcBtn.Location = New System.Drawing.Point(469, 335)
        Me.CalcBtn.Name = "CalcBtn"
        Me.CalcBtn.Size = New System.Drawing.Size(75, 23)
        Me.CalcBtn.TabIndex = 7
        Me.CalcBtn.Text = "Calcular"
        Me.CalcBtn.UseVisualStyleBackColor = True
        '
        'NetoRB
        '
        Me.NetoRB.AutoSize = True
        Me.NetoRB.Location = New System.Drawing.Point(469, 183)
        Me.NetoRB.Name = "NetoRB"
        Me.NetoRB.Size = New System.Drawing.Size(48, 17)
        Me.NetoRB.TabIndex = 8
        Me.NetoRB.Text = "Neto"
        Me.NetoRB.UseVisualStyleBackColor = True
        '
        'TotalRB
        '
        Me.TotalRB.AutoSize = True
        Me.TotalRB.Location = New System.Drawing.Point(523, 183)
        Me.TotalRB.Name = "TotalRB"
        Me.TotalRB.Size = New System.Drawing.Size(49, 17)
        Me.TotalRB.TabIndex = 8
        Me.TotalRB.Text = "Total"
        Me.TotalRB.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(469, 371)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(129, 28)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Registrar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(613, 371)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 29)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Ultimo"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Resultado
        '
        Me.Resultado.Location = New System.Drawing.Point(429, 414)
        Me.Resultado.Multiline = True
        Me.Resultado.Name = "Resultado"
        Me.Resultado.ReadOnly = True
        Me.Resultado.Size = New System.Drawing.Size(261, 182)
        Me.Resultado.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(85, 269)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Pto Venta"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(85, 295)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Tipo"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(85, 334)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Concepto"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(85, 361)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Tipo Doc"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(85, 388)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Doc"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(85, 414)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Nro Cbte"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(85, 443)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Fecha"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(85, 469)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Vto"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(145, 468)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 6
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'testing_rb
        '
        Me.testing_rb.AutoSize = True
        Me.testing_rb.Checked = True
        Me.testing_rb.Location = New System.Drawing.Point(12, 21)
        Me.testing_rb.Name = "testing_rb"
        Me.testing_rb.Size = New System.Drawing.Size(60, 17)
        Me.testing_rb.TabIndex = 12
        Me.testing_rb.TabStop = True
        Me.testing_rb.Text = "Testing"
        Me.testing_rb.UseVisualStyleBackColor = True
        '
        'produccion_rb
        '
        Me.produccion_rb.AutoSize = True
        Me.produccion_rb.Location = New System.Drawing.Point(78, 21)
        Me.produccion_rb.Name = "produccion_rb"
        Me.produccion_rb.Size = New System.Drawing.Size(79, 17)
        Me.produccion_rb.TabIndex = 11
        Me.produccion_rb.TabStop = True
        Me.produccion_rb.Text = "Produccion"
        Me.produccion_rb.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.produccion_rb)
        Me.GroupBox1.Controls.Add(Me.testing_rb)
        Me.GroupBox1.Location = New System.Drawing.Point(95, 181)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(169, 44)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Entorno"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(375, 371)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(40, 34)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "CUIT"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(153, 594)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 18
        Me.Button5.Text = "Guardar"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(286, 519)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 43)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Guardar Factura"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(39, 494)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 21
        Me.Label24.Text = "Label24"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(39, 510)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "Label25"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(39, 528)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "Label26"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(39, 546)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "Label27"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(39, 562)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "Label28"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.LimeGreen
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(13, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(373, 20)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "Generar Nota Credito Electron. a nombre de :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(340, 490)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(77, 22)
        Me.Button6.TabIndex = 28
        Me.Button6.Text = "Imprimir"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.LimeGreen
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(225, 67)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(154, 20)
        Me.Label29.TabIndex = 29
        Me.Label29.Text = "Por un valor de $  "
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.BackColor = System.Drawing.Color.LimeGreen
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.Color.Black
        Me.lblNombre.Location = New System.Drawing.Point(392, 20)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(89, 20)
        Me.lblNombre.TabIndex = 30
        Me.lblNombre.Text = "lblNombre"
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblImporte
        '
        Me.lblImporte.AutoSize = True
        Me.lblImporte.BackColor = System.Drawing.Color.LimeGreen
        Me.lblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporte.ForeColor = System.Drawing.Color.Black
        Me.lblImporte.Location = New System.Drawing.Point(392, 68)
        Me.lblImporte.Name = "lblImporte"
        Me.lblImporte.Size = New System.Drawing.Size(89, 20)
        Me.lblImporte.TabIndex = 31
        Me.lblImporte.Text = "lblImporte"
        Me.lblImporte.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.Coral
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(368, 115)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(205, 40)
        Me.btnAceptar.TabIndex = 32
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Coral
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(580, 115)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(205, 40)
        Me.btnCancelar.TabIndex = 33
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(39, 577)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 34
        Me.Label32.Text = "Label32"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(286, 568)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(129, 27)
        Me.Button9.TabIndex = 35
        Me.Button9.Text = "Guardar Nro Fact"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(24, 594)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(122, 23)
        Me.Button10.TabIndex = 40
        Me.Button10.Text = "Codigo QR"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(39, 620)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(45, 13)
        Me.Label33.TabIndex = 41
        Me.Label33.Text = "Label33"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(429, 93)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(177, 20)
        Me.RadioButton3.TabIndex = 44
        Me.RadioButton3.Text = "Productos y Servicios"
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.RadioButton3.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(308, 93)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(91, 20)
        Me.RadioButton2.TabIndex = 43
        Me.RadioButton2.Text = "Servicios"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(181, 93)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(96, 20)
        Me.RadioButton1.TabIndex = 42
        Me.RadioButton1.Text = "Productos"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.txtNumFac)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 108)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 50)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.YellowGreen
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(252, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(93, 20)
        Me.Label35.TabIndex = 32
        Me.Label35.Text = "(sin ceros)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNumFac
        '
        Me.txtNumFac.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumFac.Location = New System.Drawing.Point(174, 14)
        Me.txtNumFac.Name = "txtNumFac"
        Me.txtNumFac.Size = New System.Drawing.Size(70, 26)
        Me.txtNumFac.TabIndex = 31
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.YellowGreen
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(2, 17)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(177, 20)
        Me.Label34.TabIndex = 30
        Me.Label34.Text = "Fact. Num.:  0006  -  "
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CajaDiariaAFIP1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.YellowGreen
        Me.ClientSize = New System.Drawing.Size(794, 171)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.lblImporte)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Resultado)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TotalRB)
        Me.Controls.Add(Me.NetoRB)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CalcBtn)
        Me.Controls.Add(Me.VtoCB)
        Me.Controls.Add(Me.VtoDTP)
        Me.Controls.Add(Me.FechaDTP)
        Me.Controls.Add(Me.NroCbteTX)
        Me.Controls.Add(Me.TotalTx)
        Me.Controls.Add(Me.ImpIvaTx)
        Me.Controls.Add(Me.NetoTX)
        Me.Controls.Add(Me.DocTX)
        Me.Controls.Add(Me.TipoIVACmb)
        Me.Controls.Add(Me.MonedaCMB)
        Me.Controls.Add(Me.TipoDocCMB)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TipoConcepto)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ptos_venta_cm)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TiposComprobantesCMB)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MyCuitTX)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CargaBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CajaDiariaAFIP1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Notas Credito"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CargaBtn As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents TiposComprobantesCMB As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TipoConcepto As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents MyCuitTX As TextBox
    Friend WithEvents ptos_venta_cm As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TipoDocCMB As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents MonedaCMB As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TipoIVACmb As ComboBox
    Friend WithEvents DocTX As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents NroCbteTX As TextBox
    Friend WithEvents FechaDTP As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents NetoTX As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents ImpIvaTx As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TotalTx As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents VtoDTP As DateTimePicker
    Friend WithEvents VtoCB As CheckBox
    Friend WithEvents CalcBtn As Button
    Friend WithEvents NetoRB As RadioButton
    Friend WithEvents TotalRB As RadioButton
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Resultado As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents testing_rb As RadioButton
    Friend WithEvents produccion_rb As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Label29 As Label
    Friend WithEvents lblNombre As Label
    Friend WithEvents lblImporte As Label
    Friend WithEvents btnAceptar As Button
    Friend WithEvents btnCancelar As Button
    Friend WithEvents Label32 As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Label33 As Label
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label35 As Label
    Friend WithEvents txtNumFac As TextBox
    Friend WithEvents Label34 As Label
End Class
