<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formListaRemitos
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
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.dataRemito = New Sistema.dataRemito()
        Me.ListaRemitosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ListaRemitosTableAdapter = New Sistema.dataRemitoTableAdapters.ListaRemitosTableAdapter()
        CType(Me.dataRemito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListaRemitosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.ListaRemitosBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Sistema.impreListaRemitos.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(984, 749)
        Me.ReportViewer1.TabIndex = 0
        '
        'dataRemito
        '
        Me.dataRemito.DataSetName = "dataRemito"
        Me.dataRemito.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ListaRemitosBindingSource
        '
        Me.ListaRemitosBindingSource.DataMember = "ListaRemitos"
        Me.ListaRemitosBindingSource.DataSource = Me.dataRemito
        '
        'ListaRemitosTableAdapter
        '
        Me.ListaRemitosTableAdapter.ClearBeforeFill = True
        '
        'formListaRemitos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "formListaRemitos"
        Me.Text = "Lista Remitos"
        CType(Me.dataRemito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListaRemitosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents ListaRemitosBindingSource As BindingSource
    Friend WithEvents dataRemito As Sistema.dataRemito
    Friend WithEvents ListaRemitosTableAdapter As Sistema.dataRemitoTableAdapters.ListaRemitosTableAdapter
End Class
