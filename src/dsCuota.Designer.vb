Option Strict Off
Option Explicit On

<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsCuota
    Inherits Global.System.Data.DataSet
    
    Private tableCuotas As CuotasDataTable
    
    Private tableCuotas1 As Cuotas1DataTable
    
    Private tableCuotas2 As Cuotas2DataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.DataSetName = "dsCuota"
        Me.tableCuotas = New CuotasDataTable()
        MyBase.Tables.Add(Me.tableCuotas)
        Me.tableCuotas1 = New Cuotas1DataTable()
        MyBase.Tables.Add(Me.tableCuotas1)
        Me.tableCuotas2 = New Cuotas2DataTable()
        MyBase.Tables.Add(Me.tableCuotas2)
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property Cuotas() As CuotasDataTable
        Get
            Return Me.tableCuotas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property Cuotas1() As Cuotas1DataTable
        Get
            Return Me.tableCuotas1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property Cuotas2() As Cuotas2DataTable
        Get
            Return Me.tableCuotas2
        End Get
    End Property
    
    Partial Public Class CuotasDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New("Cuotas")
            Me.Columns.Add("id", GetType(Integer))
            Me.Columns.Add("codsocio", GetType(String))
            Me.Columns.Add("nombre", GetType(String))
            Me.Columns.Add("fecha", GetType(Date))
            Me.Columns.Add("importe", GetType(Double))
        End Sub
    End Class
    
    Partial Public Class Cuotas1DataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New("Cuotas1")
            Me.Columns.Add("id", GetType(Integer))
            Me.Columns.Add("codsocio", GetType(String))
            Me.Columns.Add("nombre", GetType(String))
            Me.Columns.Add("fecha", GetType(Date))
            Me.Columns.Add("importe", GetType(Double))
        End Sub
    End Class
    
    Partial Public Class Cuotas2DataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New("Cuotas2")
            Me.Columns.Add("id", GetType(Integer))
            Me.Columns.Add("codsocio", GetType(String))
            Me.Columns.Add("nombre", GetType(String))
            Me.Columns.Add("fecha", GetType(Date))
            Me.Columns.Add("importe", GetType(Double))
        End Sub
    End Class
End Class

Namespace dsCuotaTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class CuotasTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me._connection = New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Varios.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT id, codsocio, nombre, fecha, importe FROM cuotas", Me._connection)
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As dsCuota.CuotasDataTable) As Integer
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
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Cuotas1TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me._connection = New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Varios.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT id, codsocio, nombre, fecha, importe FROM cuotas ORDER BY codsocio, fecha", Me._connection)
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As dsCuota.Cuotas1DataTable) As Integer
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
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Cuotas2TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me._connection = New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Varios.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT id, codsocio, nombre, fecha, importe FROM cuotas ORDER BY fecha", Me._connection)
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As dsCuota.Cuotas2DataTable) As Integer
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
