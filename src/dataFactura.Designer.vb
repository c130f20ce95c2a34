Option Strict Off
Option Explicit On

<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dataFactura
    Inherits Global.System.Data.DataSet
    
    Private tableFactura As FacturaDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.DataSetName = "dataFactura"
        Me.tableFactura = New FacturaDataTable()
        MyBase.Tables.Add(Me.tableFactura)
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property Factura() As FacturaDataTable
        Get
            Return Me.tableFactura
        End Get
    End Property
    
    Partial Public Class FacturaDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New("Factura")
            Me.Columns.Add("tipocomp", GetType(String))
            Me.Columns.Add("nroletra", GetType(String))
            Me.Columns.Add("fecha", GetType(Date))
            Me.Columns.Add("razonsoc", GetType(String))
            Me.Columns.Add("cuit", GetType(String))
            Me.Columns.Add("cae", GetType(String))
            Me.Columns.Add("descripcion", GetType(String))
            Me.Columns.Add("cantidad", GetType(Double))
            Me.Columns.Add("unitario", GetType(Double))
            Me.Columns.Add("total", GetType(Double))
        End Sub
    End Class
End Class

Namespace dataFacturaTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class FacturaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me._connection = New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Facturas.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT r.tipocomp, r.nroletra, r.fecha, r.razonsoc, r.cuit, r.cae, a.descripcion, a.cantidad, a.unitario, a.total FROM remitos r INNER JOIN articulos a ON a.letranro = r.letranro WHERE r.id = (SELECT MAX(id) FROM remitos WHERE nro = (SELECT nro1 FROM consultas))", Me._connection)
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As dataFactura.FacturaDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Me._connection.Open
            Try
                Dim returnValue As Integer = Me._adapter.Fill(dataTable)
                Return returnValue
            Finally
                Me._connection.Close
            End Try
        End Function
    End Class
End Namespace
