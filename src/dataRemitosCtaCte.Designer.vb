Option Strict Off
Option Explicit On

<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dataRemitosCtaCte
    Inherits Global.System.Data.DataSet
    
    Private tableRemitosCtaCte As RemitosCtaCteDataTable
    
    Private tableRemitosCtaCteUsuario As RemitosCtaCteUsuarioDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.DataSetName = "dataRemitosCtaCte"
        Me.tableRemitosCtaCte = New RemitosCtaCteDataTable()
        MyBase.Tables.Add(Me.tableRemitosCtaCte)
        Me.tableRemitosCtaCteUsuario = New RemitosCtaCteUsuarioDataTable()
        MyBase.Tables.Add(Me.tableRemitosCtaCteUsuario)
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property RemitosCtaCte() As RemitosCtaCteDataTable
        Get
            Return Me.tableRemitosCtaCte
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property RemitosCtaCteUsuario() As RemitosCtaCteUsuarioDataTable
        Get
            Return Me.tableRemitosCtaCteUsuario
        End Get
    End Property
    
    Partial Public Class RemitosCtaCteDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New("RemitosCtaCte")
            Me.Columns.Add("fecha", GetType(Date))
            Me.Columns.Add("nroletra", GetType(String))
            Me.Columns.Add("codcli", GetType(String))
            Me.Columns.Add("razonsoc", GetType(String))
            Me.Columns.Add("total", GetType(Double))
        End Sub
    End Class
    
    Partial Public Class RemitosCtaCteUsuarioDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New("RemitosCtaCteUsuario")
            Me.Columns.Add("usuario", GetType(String))
            Me.Columns.Add("jornada", GetType(String))
            Me.Columns.Add("fecha", GetType(Date))
            Me.Columns.Add("nroletra", GetType(String))
            Me.Columns.Add("razonsoc", GetType(String))
            Me.Columns.Add("total", GetType(Double))
        End Sub
    End Class
End Class

Namespace dataRemitosCtaCteTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class RemitosCtaCteTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me._connection = New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Remitos.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT fecha, nroletra, codcli, razonsoc, total FROM remitos WHERE tipocomp = 'VentCtaCte'", Me._connection)
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As dataRemitosCtaCte.RemitosCtaCteDataTable) As Integer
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
    Partial Public Class RemitosCtaCteUsuarioTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me._connection = New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\AB.Net\Bases\Remitos.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT usuario, jornada, fecha, nroletra, razonsoc, total FROM remitos WHERE tipocomp = 'VentCtaCte' ORDER BY usuario", Me._connection)
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As dataRemitosCtaCte.RemitosCtaCteUsuarioDataTable) As Integer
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
