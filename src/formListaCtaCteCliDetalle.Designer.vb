<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formListaCtaCteCliDetalle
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
        Me.CtasCtesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CtasCtesTableAdapter = New Sistema.dsVariosTableAdapters.CtasCtesTableAdapter()
        CType(Me.dsVarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtasCtesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource3.Name = "DataSet1"
        ReportDataSource3.Value = Me.CtasCtesBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Sistema.impreListaCtaCteCliDetalle.rdlc"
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
        'CtasCtesBindingSource
        '
        Me.CtasCtesBindingSource.DataMember = "CtasCtes"
        Me.CtasCtesBindingSource.DataSource = Me.dsVarios
        '
        'CtasCtesTableAdapter
        '
        Me.CtasCtesTableAdapter.ClearBeforeFill = True
        '
        'impreListaCtaCteCliDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "impreListaCtaCteCliDetalle"
        Me.Text = "Lista CtaCte Detalle"
        CType(Me.dsVarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtasCtesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents CtasCtesBindingSource As BindingSource
    Friend WithEvents dsVarios As dsVarios
    Friend WithEvents CtasCtesTableAdapter As dsVariosTableAdapters.CtasCtesTableAdapter
End Class
