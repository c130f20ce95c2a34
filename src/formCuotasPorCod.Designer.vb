<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formCuotasPorCod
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.Cuotas1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsCuota = New Sistema.dsCuota()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Cuotas1TableAdapter = New Sistema.dsCuotaTableAdapters.Cuotas1TableAdapter()
        Me.btnPdf = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        CType(Me.Cuotas1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsCuota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cuotas1BindingSource
        '
        Me.Cuotas1BindingSource.DataMember = "Cuotas1"
        Me.Cuotas1BindingSource.DataSource = Me.dsCuota
        '
        'dsCuota
        '
        Me.dsCuota.DataSetName = "dsCuota"
        Me.dsCuota.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.Cuotas1BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Sistema.impreCuotasPorCod.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(984, 749)
        Me.ReportViewer1.TabIndex = 0
        '
        'Cuotas1TableAdapter
        '
        Me.Cuotas1TableAdapter.ClearBeforeFill = True
        '
        'btnPdf
        '
        Me.btnPdf.BackColor = System.Drawing.Color.DarkGray
        Me.btnPdf.BackgroundImage = My.Resources.Resources.pdf
        Me.btnPdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPdf.Location = New System.Drawing.Point(27, 55)
        Me.btnPdf.Name = "btnPdf"
        Me.btnPdf.Size = New System.Drawing.Size(48, 48)
        Me.btnPdf.TabIndex = 123
        Me.btnPdf.UseVisualStyleBackColor = False
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.DarkGray
        Me.btnImprimir.BackgroundImage = My.Resources.Resources.print
        Me.btnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Location = New System.Drawing.Point(907, 55)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(48, 48)
        Me.btnImprimir.TabIndex = 124
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'formCuotasPorCod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnPdf)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "formCuotasPorCod"
        Me.Text = "Cuotas Por Socio"
        CType(Me.Cuotas1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsCuota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Cuotas1BindingSource As BindingSource
    Friend WithEvents dsCuota As dsCuota
    Friend WithEvents Cuotas1TableAdapter As dsCuotaTableAdapters.Cuotas1TableAdapter
    Friend WithEvents btnPdf As Button
    Friend WithEvents btnImprimir As Button
End Class
