Option Strict Off
Option Explicit On

<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dataCajaDiaria1
    Inherits Global.System.Data.DataSet
    
    Private tableVarios As VariosDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.DataSetName = "dataCajaDiaria1"
        Me.tableVarios = New VariosDataTable()
        MyBase.Tables.Add(Me.tableVarios)
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property Varios() As VariosDataTable
        Get
            Return Me.tableVarios
        End Get
    End Property
    
    Partial Public Class VariosDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New("Varios")
            Me.Columns.Add("fecha", GetType(Date))
            Me.Columns.Add("hora", GetType(Date))
            Me.Columns.Add("descli", GetType(String))
            Me.Columns.Add("tipocomp", GetType(String))
            Me.Columns.Add("nrocomp", GetType(String))
            Me.Columns.Add("total", GetType(Double))
            Me.Columns.Add("contado", GetType(Double))
            Me.Columns.Add("transferencia", GetType(Double))
            Me.Columns.Add("debito", GetType(Double))
            Me.Columns.Add("credito", GetType(Double))
            Me.Columns.Add("cheque", GetType(Double))
            Me.Columns.Add("otros", GetType(Double))
            Me.Columns.Add("usuario", GetType(String))
        End Sub
    End Class
End Class

Namespace dataCajaDiaria1TableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class VariosTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me._connection = New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT fecha, hora, descli, tipocomp, nrocomp, total, contado, transferencia, debito, credito, cheque, otros, usuario FROM varios", Me._connection)
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As dataCajaDiaria1.VariosDataTable) As Integer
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
