<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formPresupuesto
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
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.dsVarios = New Sistema.dsVarios()
        Me.CtasCtes1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CtasCtes1TableAdapter = New Sistema.dsVariosTableAdapters.CtasCtes1TableAdapter()
        CType(Me.dsVarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtasCtes1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource3.Name = "DataSet1"
        ReportDataSource3.Value = Me.CtasCtes1BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Sistema.imprePresupuesto.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(984, 749)
        Me.ReportViewer1.TabIndex = 0
        '
        'dsVarios
        '
        Me.dsVarios.DataSetName = "dsVarios"
        Me.dsVarios.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CtasCtes1BindingSource
        '
        Me.CtasCtes1BindingSource.DataMember = "CtasCtes1"
        Me.CtasCtes1BindingSource.DataSource = Me.dsVarios
        '
        'CtasCtes1TableAdapter
        '
        Me.CtasCtes1TableAdapter.ClearBeforeFill = True
        '
        'formPresupuesto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "formPresupuesto"
        Me.Text = "Presupuesto"
        CType(Me.dsVarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtasCtes1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents CtasCtes1BindingSource As BindingSource
    Friend WithEvents dsVarios As dsVarios
    Friend WithEvents CtasCtes1TableAdapter As dsVariosTableAdapters.CtasCtes1TableAdapter
End Class
