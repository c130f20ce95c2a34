<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formListaCajaDiaria1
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
        Me.VariosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dataCajaDiaria1 = New Sistema.dataCajaDiaria1()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.VariosTableAdapter = New Sistema.dataCajaDiaria1TableAdapters.VariosTableAdapter()
        CType(Me.VariosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataCajaDiaria1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VariosBindingSource
        '
        Me.VariosBindingSource.DataMember = "Varios"
        Me.VariosBindingSource.DataSource = Me.dataCajaDiaria1
        '
        'dataCajaDiaria1
        '
        Me.dataCajaDiaria1.DataSetName = "dataCajaDiaria1"
        Me.dataCajaDiaria1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "datasetCajaDiaria"
        ReportDataSource1.Value = Me.VariosBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Sistema.impreListaCajaDiaria1.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(984, 749)
        Me.ReportViewer1.TabIndex = 0
        '
        'VariosTableAdapter
        '
        Me.VariosTableAdapter.ClearBeforeFill = True
        '
        'formListaCajaDiaria1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "formListaCajaDiaria1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista Caja Diaria"
        CType(Me.VariosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataCajaDiaria1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents VariosBindingSource As BindingSource
    Friend WithEvents dataCajaDiaria1 As dataCajaDiaria1
    Friend WithEvents VariosTableAdapter As dataCajaDiaria1TableAdapters.VariosTableAdapter
End Class
