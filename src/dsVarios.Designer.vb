Option Strict Off
Option Explicit On

<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsVarios")>  _
Partial Public Class dsVarios
    Inherits Global.System.Data.DataSet
    
    Private tableCtasCtes As CtasCtesDataTable
    
    Private tableCtasCtes1 As CtasCtes1DataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property CtasCtes() As CtasCtesDataTable
        Get
            Return Me.tableCtasCtes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public ReadOnly Property CtasCtes1() As CtasCtes1DataTable
        Get
            Return Me.tableCtasCtes1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsVarios"
        Me.Namespace = "http://tempuri.org/dsVarios.xsd"
        Me.tableCtasCtes = New CtasCtesDataTable()
        MyBase.Tables.Add(Me.tableCtasCtes)
        Me.tableCtasCtes1 = New CtasCtes1DataTable()
        MyBase.Tables.Add(Me.tableCtasCtes1)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub CtasCtes1RowChangeEventHandler(ByVal sender As Object, ByVal e As CtasCtes1RowChangeEvent)
    
    Partial Public Class CtasCtesDataTable
        Inherits Global.System.Data.TypedTableBase(Of CtasCtesRow)
        
        Private columnfecha As Global.System.Data.DataColumn
        Private columntotal As Global.System.Data.DataColumn
        Private columnrazonsoc As Global.System.Data.DataColumn
        Private columnnro_let As Global.System.Data.DataColumn
        Private columnneto As Global.System.Data.DataColumn
        Private columniva As Global.System.Data.DataColumn
        Private columntributos As Global.System.Data.DataColumn
        Private columncuit As Global.System.Data.DataColumn
        Private columndomicilio As Global.System.Data.DataColumn
        Private columnprovincia As Global.System.Data.DataColumn
        Private columnarticulo0 As Global.System.Data.DataColumn
        Private columndescripcion0 As Global.System.Data.DataColumn
        Private columncantidad0 As Global.System.Data.DataColumn
        Private columnunitario0 As Global.System.Data.DataColumn
        Private columntotal0 As Global.System.Data.DataColumn
        Private columnarticulo1 As Global.System.Data.DataColumn
        Private columndescripcion1 As Global.System.Data.DataColumn
        Private columncantidad1 As Global.System.Data.DataColumn
        Private columnunitario1 As Global.System.Data.DataColumn
        Private columntotal1 As Global.System.Data.DataColumn
        Private columnarticulo2 As Global.System.Data.DataColumn
        Private columndescripcion2 As Global.System.Data.DataColumn
        Private columncantidad2 As Global.System.Data.DataColumn
        Private columnunitario2 As Global.System.Data.DataColumn
        Private columntotal2 As Global.System.Data.DataColumn
        Private columnarticulo3 As Global.System.Data.DataColumn
        Private columndescripcion3 As Global.System.Data.DataColumn
        Private columncantidad3 As Global.System.Data.DataColumn
        Private columnunitario3 As Global.System.Data.DataColumn
        Private columntotal3 As Global.System.Data.DataColumn
        Private columnarticulo4 As Global.System.Data.DataColumn
        Private columndescripcion4 As Global.System.Data.DataColumn
        Private columncantidad4 As Global.System.Data.DataColumn
        Private columnunitario4 As Global.System.Data.DataColumn
        Private columntotal4 As Global.System.Data.DataColumn
        Private columnarticulo5 As Global.System.Data.DataColumn
        Private columndescripcion5 As Global.System.Data.DataColumn
        Private columncantidad5 As Global.System.Data.DataColumn
        Private columnunitario5 As Global.System.Data.DataColumn
        Private columntotal5 As Global.System.Data.DataColumn
        Private columnarticulo6 As Global.System.Data.DataColumn
        Private columndescripcion6 As Global.System.Data.DataColumn
        Private columncantidad6 As Global.System.Data.DataColumn
        Private columnunitario6 As Global.System.Data.DataColumn
        Private columntotal6 As Global.System.Data.DataColumn
        Private columnarticulo7 As Global.System.Data.DataColumn
        Private columndescripcion7 As Global.System.Data.DataColumn
        Private columncantidad7 As Global.System.Data.DataColumn
        Private columnunitario7 As Global.System.Data.DataColumn
        Private columntotal7 As Global.System.Data.DataColumn
        Private columnarticulo8 As Global.System.Data.DataColumn
        Private columndescripcion8 As Global.System.Data.DataColumn
        Private columncantidad8 As Global.System.Data.DataColumn
        Private columnunitario8 As Global.System.Data.DataColumn
        Private columntotal8 As Global.System.Data.DataColumn
        Private columnarticulo9 As Global.System.Data.DataColumn
        Private columndescripcion9 As Global.System.Data.DataColumn
        Private columncantidad9 As Global.System.Data.DataColumn
        Private columnunitario9 As Global.System.Data.DataColumn
        Private columntotal9 As Global.System.Data.DataColumn
        Private columncodigobarra As Global.System.Data.DataColumn
        Private columntipocomp As Global.System.Data.DataColumn
        Private columntipoiva As Global.System.Data.DataColumn
        Private columnciudad As Global.System.Data.DataColumn
        Private columnmes As Global.System.Data.DataColumn
        Private columnletras As Global.System.Data.DataColumn
        Private columnobserva As Global.System.Data.DataColumn
        Private columnid As Global.System.Data.DataColumn
        Private columncodcli As Global.System.Data.DataColumn
        Private columnestado As Global.System.Data.DataColumn
        Private columnfechap As Global.System.Data.DataColumn
        Private columnhorap As Global.System.Data.DataColumn
        Private columnCuoCuotas As Global.System.Data.DataColumn
        Private columnCuoImporte As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CtasCtes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnfecha = New Global.System.Data.DataColumn("fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfecha)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columnrazonsoc = New Global.System.Data.DataColumn("razonsoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrazonsoc)
            Me.columnnro_let = New Global.System.Data.DataColumn("nro_let", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnro_let)
            Me.columnneto = New Global.System.Data.DataColumn("neto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnneto)
            Me.columniva = New Global.System.Data.DataColumn("iva", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniva)
            Me.columntributos = New Global.System.Data.DataColumn("tributos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntributos)
            Me.columncuit = New Global.System.Data.DataColumn("cuit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuit)
            Me.columndomicilio = New Global.System.Data.DataColumn("domicilio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndomicilio)
            Me.columnprovincia = New Global.System.Data.DataColumn("provincia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprovincia)
            Me.columnarticulo0 = New Global.System.Data.DataColumn("articulo0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo0)
            Me.columndescripcion0 = New Global.System.Data.DataColumn("descripcion0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion0)
            Me.columncantidad0 = New Global.System.Data.DataColumn("cantidad0", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad0)
            Me.columnunitario0 = New Global.System.Data.DataColumn("unitario0", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario0)
            Me.columntotal0 = New Global.System.Data.DataColumn("total0", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal0)
            Me.columnarticulo1 = New Global.System.Data.DataColumn("articulo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo1)
            Me.columndescripcion1 = New Global.System.Data.DataColumn("descripcion1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion1)
            Me.columncantidad1 = New Global.System.Data.DataColumn("cantidad1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad1)
            Me.columnunitario1 = New Global.System.Data.DataColumn("unitario1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario1)
            Me.columntotal1 = New Global.System.Data.DataColumn("total1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal1)
            Me.columnarticulo2 = New Global.System.Data.DataColumn("articulo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo2)
            Me.columndescripcion2 = New Global.System.Data.DataColumn("descripcion2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion2)
            Me.columncantidad2 = New Global.System.Data.DataColumn("cantidad2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad2)
            Me.columnunitario2 = New Global.System.Data.DataColumn("unitario2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario2)
            Me.columntotal2 = New Global.System.Data.DataColumn("total2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal2)
            Me.columnarticulo3 = New Global.System.Data.DataColumn("articulo3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo3)
            Me.columndescripcion3 = New Global.System.Data.DataColumn("descripcion3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion3)
            Me.columncantidad3 = New Global.System.Data.DataColumn("cantidad3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad3)
            Me.columnunitario3 = New Global.System.Data.DataColumn("unitario3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario3)
            Me.columntotal3 = New Global.System.Data.DataColumn("total3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal3)
            Me.columnarticulo4 = New Global.System.Data.DataColumn("articulo4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo4)
            Me.columndescripcion4 = New Global.System.Data.DataColumn("descripcion4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion4)
            Me.columncantidad4 = New Global.System.Data.DataColumn("cantidad4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad4)
            Me.columnunitario4 = New Global.System.Data.DataColumn("unitario4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario4)
            Me.columntotal4 = New Global.System.Data.DataColumn("total4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal4)
            Me.columnarticulo5 = New Global.System.Data.DataColumn("articulo5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo5)
            Me.columndescripcion5 = New Global.System.Data.DataColumn("descripcion5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion5)
            Me.columncantidad5 = New Global.System.Data.DataColumn("cantidad5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad5)
            Me.columnunitario5 = New Global.System.Data.DataColumn("unitario5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario5)
            Me.columntotal5 = New Global.System.Data.DataColumn("total5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal5)
            Me.columnarticulo6 = New Global.System.Data.DataColumn("articulo6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo6)
            Me.columndescripcion6 = New Global.System.Data.DataColumn("descripcion6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion6)
            Me.columncantidad6 = New Global.System.Data.DataColumn("cantidad6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad6)
            Me.columnunitario6 = New Global.System.Data.DataColumn("unitario6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario6)
            Me.columntotal6 = New Global.System.Data.DataColumn("total6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal6)
            Me.columnarticulo7 = New Global.System.Data.DataColumn("articulo7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo7)
            Me.columndescripcion7 = New Global.System.Data.DataColumn("descripcion7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion7)
            Me.columncantidad7 = New Global.System.Data.DataColumn("cantidad7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad7)
            Me.columnunitario7 = New Global.System.Data.DataColumn("unitario7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario7)
            Me.columntotal7 = New Global.System.Data.DataColumn("total7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal7)
            Me.columnarticulo8 = New Global.System.Data.DataColumn("articulo8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo8)
            Me.columndescripcion8 = New Global.System.Data.DataColumn("descripcion8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion8)
            Me.columncantidad8 = New Global.System.Data.DataColumn("cantidad8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad8)
            Me.columnunitario8 = New Global.System.Data.DataColumn("unitario8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario8)
            Me.columntotal8 = New Global.System.Data.DataColumn("total8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal8)
            Me.columnarticulo9 = New Global.System.Data.DataColumn("articulo9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo9)
            Me.columndescripcion9 = New Global.System.Data.DataColumn("descripcion9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion9)
            Me.columncantidad9 = New Global.System.Data.DataColumn("cantidad9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad9)
            Me.columnunitario9 = New Global.System.Data.DataColumn("unitario9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario9)
            Me.columntotal9 = New Global.System.Data.DataColumn("total9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal9)
            Me.columncodigobarra = New Global.System.Data.DataColumn("codigobarra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigobarra)
            Me.columntipocomp = New Global.System.Data.DataColumn("tipocomp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipocomp)
            Me.columntipoiva = New Global.System.Data.DataColumn("tipoiva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoiva)
            Me.columnciudad = New Global.System.Data.DataColumn("ciudad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnciudad)
            Me.columnmes = New Global.System.Data.DataColumn("mes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmes)
            Me.columnletras = New Global.System.Data.DataColumn("letras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnletras)
            Me.columnobserva = New Global.System.Data.DataColumn("observa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobserva)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columncodcli = New Global.System.Data.DataColumn("codcli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodcli)
            Me.columnestado = New Global.System.Data.DataColumn("estado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestado)
            Me.columnfechap = New Global.System.Data.DataColumn("fechap", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechap)
            Me.columnhorap = New Global.System.Data.DataColumn("horap", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhorap)
            Me.columnCuoCuotas = New Global.System.Data.DataColumn("CuoCuotas", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuoCuotas)
            Me.columnCuoImporte = New Global.System.Data.DataColumn("CuoImporte", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuoImporte)
            Me.columnrazonsoc.MaxLength = 50
            Me.columnnro_let.MaxLength = 8
            Me.columncuit.MaxLength = 11
            Me.columndomicilio.MaxLength = 50
            Me.columnprovincia.MaxLength = 50
            Me.columnarticulo0.MaxLength = 10
            Me.columndescripcion0.MaxLength = 60
            Me.columnarticulo1.MaxLength = 10
            Me.columndescripcion1.MaxLength = 60
            Me.columnarticulo2.MaxLength = 10
            Me.columndescripcion2.MaxLength = 60
            Me.columnarticulo3.MaxLength = 10
            Me.columndescripcion3.MaxLength = 60
            Me.columnarticulo4.MaxLength = 10
            Me.columndescripcion4.MaxLength = 60
            Me.columnarticulo5.MaxLength = 10
            Me.columndescripcion5.MaxLength = 60
            Me.columnarticulo6.MaxLength = 10
            Me.columndescripcion6.MaxLength = 60
            Me.columnarticulo7.MaxLength = 10
            Me.columndescripcion7.MaxLength = 60
            Me.columnarticulo8.MaxLength = 10
            Me.columndescripcion8.MaxLength = 60
            Me.columnarticulo9.MaxLength = 10
            Me.columndescripcion9.MaxLength = 60
            Me.columncodigobarra.MaxLength = 50
            Me.columntipocomp.MaxLength = 10
            Me.columntipoiva.MaxLength = 20
            Me.columnciudad.MaxLength = 30
            Me.columnmes.MaxLength = 15
            Me.columnletras.MaxLength = 250
            Me.columnobserva.MaxLength = 100
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columncodcli.MaxLength = 5
            Me.columnestado.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CtasCtesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CtasCtesRow)
        End Function
    End Class
    
    Partial Public Class CtasCtes1DataTable
        Inherits Global.System.Data.TypedTableBase(Of CtasCtes1Row)
        
        Private columnfecha As Global.System.Data.DataColumn
        Private columntotal As Global.System.Data.DataColumn
        Private columnrazonsoc As Global.System.Data.DataColumn
        Private columnnro_let As Global.System.Data.DataColumn
        Private columnneto As Global.System.Data.DataColumn
        Private columniva As Global.System.Data.DataColumn
        Private columntributos As Global.System.Data.DataColumn
        Private columncuit As Global.System.Data.DataColumn
        Private columndomicilio As Global.System.Data.DataColumn
        Private columnprovincia As Global.System.Data.DataColumn
        Private columnarticulo0 As Global.System.Data.DataColumn
        Private columndescripcion0 As Global.System.Data.DataColumn
        Private columncantidad0 As Global.System.Data.DataColumn
        Private columnunitario0 As Global.System.Data.DataColumn
        Private columntotal0 As Global.System.Data.DataColumn
        Private columnarticulo1 As Global.System.Data.DataColumn
        Private columndescripcion1 As Global.System.Data.DataColumn
        Private columncantidad1 As Global.System.Data.DataColumn
        Private columnunitario1 As Global.System.Data.DataColumn
        Private columntotal1 As Global.System.Data.DataColumn
        Private columnarticulo2 As Global.System.Data.DataColumn
        Private columndescripcion2 As Global.System.Data.DataColumn
        Private columncantidad2 As Global.System.Data.DataColumn
        Private columnunitario2 As Global.System.Data.DataColumn
        Private columntotal2 As Global.System.Data.DataColumn
        Private columnarticulo3 As Global.System.Data.DataColumn
        Private columndescripcion3 As Global.System.Data.DataColumn
        Private columncantidad3 As Global.System.Data.DataColumn
        Private columnunitario3 As Global.System.Data.DataColumn
        Private columntotal3 As Global.System.Data.DataColumn
        Private columnarticulo4 As Global.System.Data.DataColumn
        Private columndescripcion4 As Global.System.Data.DataColumn
        Private columncantidad4 As Global.System.Data.DataColumn
        Private columnunitario4 As Global.System.Data.DataColumn
        Private columntotal4 As Global.System.Data.DataColumn
        Private columnarticulo5 As Global.System.Data.DataColumn
        Private columndescripcion5 As Global.System.Data.DataColumn
        Private columncantidad5 As Global.System.Data.DataColumn
        Private columnunitario5 As Global.System.Data.DataColumn
        Private columntotal5 As Global.System.Data.DataColumn
        Private columnarticulo6 As Global.System.Data.DataColumn
        Private columndescripcion6 As Global.System.Data.DataColumn
        Private columncantidad6 As Global.System.Data.DataColumn
        Private columnunitario6 As Global.System.Data.DataColumn
        Private columntotal6 As Global.System.Data.DataColumn
        Private columnarticulo7 As Global.System.Data.DataColumn
        Private columndescripcion7 As Global.System.Data.DataColumn
        Private columncantidad7 As Global.System.Data.DataColumn
        Private columnunitario7 As Global.System.Data.DataColumn
        Private columntotal7 As Global.System.Data.DataColumn
        Private columnarticulo8 As Global.System.Data.DataColumn
        Private columndescripcion8 As Global.System.Data.DataColumn
        Private columncantidad8 As Global.System.Data.DataColumn
        Private columnunitario8 As Global.System.Data.DataColumn
        Private columntotal8 As Global.System.Data.DataColumn
        Private columnarticulo9 As Global.System.Data.DataColumn
        Private columndescripcion9 As Global.System.Data.DataColumn
        Private columncantidad9 As Global.System.Data.DataColumn
        Private columnunitario9 As Global.System.Data.DataColumn
        Private columntotal9 As Global.System.Data.DataColumn
        Private columncodigobarra As Global.System.Data.DataColumn
        Private columntipocomp As Global.System.Data.DataColumn
        Private columntipoiva As Global.System.Data.DataColumn
        Private columnciudad As Global.System.Data.DataColumn
        Private columnmes As Global.System.Data.DataColumn
        Private columnletras As Global.System.Data.DataColumn
        Private columnobserva As Global.System.Data.DataColumn
        Private columnid As Global.System.Data.DataColumn
        Private columncodcli As Global.System.Data.DataColumn
        Private columnestado As Global.System.Data.DataColumn
        Private columnfechap As Global.System.Data.DataColumn
        Private columnhorap As Global.System.Data.DataColumn
        Private columnCuoCuotas As Global.System.Data.DataColumn
        Private columnCuoImporte As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CtasCtes1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property articulo9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnarticulo9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property descripcion9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cantidad9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property unitario9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnunitario9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property total9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property codigobarraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigobarra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property tipocompColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipocomp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property tipoivaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoiva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ciudadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnciudad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property mesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property letrasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnletras
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property observaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnobserva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property codcliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodcli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property estadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property fechapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property horapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhorap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CuoCuotasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuoCuotas
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CtasCtes1RowChanging As CtasCtes1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CtasCtes1RowChanged As CtasCtes1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CtasCtes1RowDeleting As CtasCtes1RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CtasCtes1RowDeleted As CtasCtes1RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddCtasCtes1Row(ByVal row As CtasCtes1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddCtasCtes1Row( _
                    ByVal fecha As Date,  _
                    ByVal total As Double,  _
                    ByVal razonsoc As String,  _
                    ByVal nro_let As String,  _
                    ByVal neto As Double,  _
                    ByVal iva As Double,  _
                    ByVal tributos As Double,  _
                    ByVal cuit As String,  _
                    ByVal domicilio As String,  _
                    ByVal provincia As String,  _
                    ByVal articulo0 As String,  _
                    ByVal descripcion0 As String,  _
                    ByVal cantidad0 As Double,  _
                    ByVal unitario0 As Double,  _
                    ByVal total0 As Double,  _
                    ByVal articulo1 As String,  _
                    ByVal descripcion1 As String,  _
                    ByVal cantidad1 As Double,  _
                    ByVal unitario1 As Double,  _
                    ByVal total1 As Double,  _
                    ByVal articulo2 As String,  _
                    ByVal descripcion2 As String,  _
                    ByVal cantidad2 As Double,  _
                    ByVal unitario2 As Double,  _
                    ByVal total2 As Double,  _
                    ByVal articulo3 As String,  _
                    ByVal descripcion3 As String,  _
                    ByVal cantidad3 As Double,  _
                    ByVal unitario3 As Double,  _
                    ByVal total3 As Double,  _
                    ByVal articulo4 As String,  _
                    ByVal descripcion4 As String,  _
                    ByVal cantidad4 As Double,  _
                    ByVal unitario4 As Double,  _
                    ByVal total4 As Double,  _
                    ByVal articulo5 As String,  _
                    ByVal descripcion5 As String,  _
                    ByVal cantidad5 As Double,  _
                    ByVal unitario5 As Double,  _
                    ByVal total5 As Double,  _
                    ByVal articulo6 As String,  _
                    ByVal descripcion6 As String,  _
                    ByVal cantidad6 As Double,  _
                    ByVal unitario6 As Double,  _
                    ByVal total6 As Double,  _
                    ByVal articulo7 As String,  _
                    ByVal descripcion7 As String,  _
                    ByVal cantidad7 As Double,  _
                    ByVal unitario7 As Double,  _
                    ByVal total7 As Double,  _
                    ByVal articulo8 As String,  _
                    ByVal descripcion8 As String,  _
                    ByVal cantidad8 As Double,  _
                    ByVal unitario8 As Double,  _
                    ByVal total8 As Double,  _
                    ByVal articulo9 As String,  _
                    ByVal descripcion9 As String,  _
                    ByVal cantidad9 As Double,  _
                    ByVal unitario9 As Double,  _
                    ByVal total9 As Double,  _
                    ByVal codigobarra As String,  _
                    ByVal tipocomp As String,  _
                    ByVal tipoiva As String,  _
                    ByVal ciudad As String,  _
                    ByVal mes As String,  _
                    ByVal letras As String,  _
                    ByVal observa As String,  _
                    ByVal codcli As String,  _
                    ByVal estado As String,  _
                    ByVal fechap As Date,  _
                    ByVal horap As Date,  _
                    ByVal CuoCuotas As Short,  _
                    ByVal CuoImporte As Double) As CtasCtes1Row
            Dim rowCtasCtes1Row As CtasCtes1Row = CType(Me.NewRow,CtasCtes1Row)
            Dim columnValuesArray() As Object = New Object() {fecha, total, razonsoc, nro_let, neto, iva, tributos, cuit, domicilio, provincia, articulo0, descripcion0, cantidad0, unitario0, total0, articulo1, descripcion1, cantidad1, unitario1, total1, articulo2, descripcion2, cantidad2, unitario2, total2, articulo3, descripcion3, cantidad3, unitario3, total3, articulo4, descripcion4, cantidad4, unitario4, total4, articulo5, descripcion5, cantidad5, unitario5, total5, articulo6, descripcion6, cantidad6, unitario6, total6, articulo7, descripcion7, cantidad7, unitario7, total7, articulo8, descripcion8, cantidad8, unitario8, total8, articulo9, descripcion9, cantidad9, unitario9, total9, codigobarra, tipocomp, tipoiva, ciudad, mes, letras, observa, Nothing, codcli, estado, fechap, horap, CuoCuotas, CuoImporte}
            rowCtasCtes1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowCtasCtes1Row)
            Return rowCtasCtes1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CtasCtes1DataTable = CType(MyBase.Clone,CtasCtes1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CtasCtes1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnfecha = MyBase.Columns("fecha")
            Me.columntotal = MyBase.Columns("total")
            Me.columnrazonsoc = MyBase.Columns("razonsoc")
            Me.columnnro_let = MyBase.Columns("nro_let")
            Me.columnneto = MyBase.Columns("neto")
            Me.columniva = MyBase.Columns("iva")
            Me.columntributos = MyBase.Columns("tributos")
            Me.columncuit = MyBase.Columns("cuit")
            Me.columndomicilio = MyBase.Columns("domicilio")
            Me.columnprovincia = MyBase.Columns("provincia")
            Me.columnarticulo0 = MyBase.Columns("articulo0")
            Me.columndescripcion0 = MyBase.Columns("descripcion0")
            Me.columncantidad0 = MyBase.Columns("cantidad0")
            Me.columnunitario0 = MyBase.Columns("unitario0")
            Me.columntotal0 = MyBase.Columns("total0")
            Me.columnarticulo1 = MyBase.Columns("articulo1")
            Me.columndescripcion1 = MyBase.Columns("descripcion1")
            Me.columncantidad1 = MyBase.Columns("cantidad1")
            Me.columnunitario1 = MyBase.Columns("unitario1")
            Me.columntotal1 = MyBase.Columns("total1")
            Me.columnarticulo2 = MyBase.Columns("articulo2")
            Me.columndescripcion2 = MyBase.Columns("descripcion2")
            Me.columncantidad2 = MyBase.Columns("cantidad2")
            Me.columnunitario2 = MyBase.Columns("unitario2")
            Me.columntotal2 = MyBase.Columns("total2")
            Me.columnarticulo3 = MyBase.Columns("articulo3")
            Me.columndescripcion3 = MyBase.Columns("descripcion3")
            Me.columncantidad3 = MyBase.Columns("cantidad3")
            Me.columnunitario3 = MyBase.Columns("unitario3")
            Me.columntotal3 = MyBase.Columns("total3")
            Me.columnarticulo4 = MyBase.Columns("articulo4")
            Me.columndescripcion4 = MyBase.Columns("descripcion4")
            Me.columncantidad4 = MyBase.Columns("cantidad4")
            Me.columnunitario4 = MyBase.Columns("unitario4")
            Me.columntotal4 = MyBase.Columns("total4")
            Me.columnarticulo5 = MyBase.Columns("articulo5")
            Me.columndescripcion5 = MyBase.Columns("descripcion5")
            Me.columncantidad5 = MyBase.Columns("cantidad5")
            Me.columnunitario5 = MyBase.Columns("unitario5")
            Me.columntotal5 = MyBase.Columns("total5")
            Me.columnarticulo6 = MyBase.Columns("articulo6")
            Me.columndescripcion6 = MyBase.Columns("descripcion6")
            Me.columncantidad6 = MyBase.Columns("cantidad6")
            Me.columnunitario6 = MyBase.Columns("unitario6")
            Me.columntotal6 = MyBase.Columns("total6")
            Me.columnarticulo7 = MyBase.Columns("articulo7")
            Me.columndescripcion7 = MyBase.Columns("descripcion7")
            Me.columncantidad7 = MyBase.Columns("cantidad7")
            Me.columnunitario7 = MyBase.Columns("unitario7")
            Me.columntotal7 = MyBase.Columns("total7")
            Me.columnarticulo8 = MyBase.Columns("articulo8")
            Me.columndescripcion8 = MyBase.Columns("descripcion8")
            Me.columncantidad8 = MyBase.Columns("cantidad8")
            Me.columnunitario8 = MyBase.Columns("unitario8")
            Me.columntotal8 = MyBase.Columns("total8")
            Me.columnarticulo9 = MyBase.Columns("articulo9")
            Me.columndescripcion9 = MyBase.Columns("descripcion9")
            Me.columncantidad9 = MyBase.Columns("cantidad9")
            Me.columnunitario9 = MyBase.Columns("unitario9")
            Me.columntotal9 = MyBase.Columns("total9")
            Me.columncodigobarra = MyBase.Columns("codigobarra")
            Me.columntipocomp = MyBase.Columns("tipocomp")
            Me.columntipoiva = MyBase.Columns("tipoiva")
            Me.columnciudad = MyBase.Columns("ciudad")
            Me.columnmes = MyBase.Columns("mes")
            Me.columnletras = MyBase.Columns("letras")
            Me.columnobserva = MyBase.Columns("observa")
            Me.columnid = MyBase.Columns("id")
            Me.columncodcli = MyBase.Columns("codcli")
            Me.columnestado = MyBase.Columns("estado")
            Me.columnfechap = MyBase.Columns("fechap")
            Me.columnhorap = MyBase.Columns("horap")
            Me.columnCuoCuotas = MyBase.Columns("CuoCuotas")
            Me.columnCuoImporte = MyBase.Columns("CuoImporte")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnfecha = New Global.System.Data.DataColumn("fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfecha)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columnrazonsoc = New Global.System.Data.DataColumn("razonsoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrazonsoc)
            Me.columnnro_let = New Global.System.Data.DataColumn("nro_let", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnro_let)
            Me.columnneto = New Global.System.Data.DataColumn("neto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnneto)
            Me.columniva = New Global.System.Data.DataColumn("iva", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniva)
            Me.columntributos = New Global.System.Data.DataColumn("tributos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntributos)
            Me.columncuit = New Global.System.Data.DataColumn("cuit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuit)
            Me.columndomicilio = New Global.System.Data.DataColumn("domicilio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndomicilio)
            Me.columnprovincia = New Global.System.Data.DataColumn("provincia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprovincia)
            Me.columnarticulo0 = New Global.System.Data.DataColumn("articulo0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo0)
            Me.columndescripcion0 = New Global.System.Data.DataColumn("descripcion0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion0)
            Me.columncantidad0 = New Global.System.Data.DataColumn("cantidad0", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad0)
            Me.columnunitario0 = New Global.System.Data.DataColumn("unitario0", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario0)
            Me.columntotal0 = New Global.System.Data.DataColumn("total0", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal0)
            Me.columnarticulo1 = New Global.System.Data.DataColumn("articulo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo1)
            Me.columndescripcion1 = New Global.System.Data.DataColumn("descripcion1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion1)
            Me.columncantidad1 = New Global.System.Data.DataColumn("cantidad1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad1)
            Me.columnunitario1 = New Global.System.Data.DataColumn("unitario1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario1)
            Me.columntotal1 = New Global.System.Data.DataColumn("total1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal1)
            Me.columnarticulo2 = New Global.System.Data.DataColumn("articulo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo2)
            Me.columndescripcion2 = New Global.System.Data.DataColumn("descripcion2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion2)
            Me.columncantidad2 = New Global.System.Data.DataColumn("cantidad2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad2)
            Me.columnunitario2 = New Global.System.Data.DataColumn("unitario2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario2)
            Me.columntotal2 = New Global.System.Data.DataColumn("total2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal2)
            Me.columnarticulo3 = New Global.System.Data.DataColumn("articulo3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo3)
            Me.columndescripcion3 = New Global.System.Data.DataColumn("descripcion3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion3)
            Me.columncantidad3 = New Global.System.Data.DataColumn("cantidad3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad3)
            Me.columnunitario3 = New Global.System.Data.DataColumn("unitario3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario3)
            Me.columntotal3 = New Global.System.Data.DataColumn("total3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal3)
            Me.columnarticulo4 = New Global.System.Data.DataColumn("articulo4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo4)
            Me.columndescripcion4 = New Global.System.Data.DataColumn("descripcion4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion4)
            Me.columncantidad4 = New Global.System.Data.DataColumn("cantidad4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad4)
            Me.columnunitario4 = New Global.System.Data.DataColumn("unitario4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario4)
            Me.columntotal4 = New Global.System.Data.DataColumn("total4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal4)
            Me.columnarticulo5 = New Global.System.Data.DataColumn("articulo5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo5)
            Me.columndescripcion5 = New Global.System.Data.DataColumn("descripcion5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion5)
            Me.columncantidad5 = New Global.System.Data.DataColumn("cantidad5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad5)
            Me.columnunitario5 = New Global.System.Data.DataColumn("unitario5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario5)
            Me.columntotal5 = New Global.System.Data.DataColumn("total5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal5)
            Me.columnarticulo6 = New Global.System.Data.DataColumn("articulo6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo6)
            Me.columndescripcion6 = New Global.System.Data.DataColumn("descripcion6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion6)
            Me.columncantidad6 = New Global.System.Data.DataColumn("cantidad6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad6)
            Me.columnunitario6 = New Global.System.Data.DataColumn("unitario6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario6)
            Me.columntotal6 = New Global.System.Data.DataColumn("total6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal6)
            Me.columnarticulo7 = New Global.System.Data.DataColumn("articulo7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo7)
            Me.columndescripcion7 = New Global.System.Data.DataColumn("descripcion7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion7)
            Me.columncantidad7 = New Global.System.Data.DataColumn("cantidad7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad7)
            Me.columnunitario7 = New Global.System.Data.DataColumn("unitario7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario7)
            Me.columntotal7 = New Global.System.Data.DataColumn("total7", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal7)
            Me.columnarticulo8 = New Global.System.Data.DataColumn("articulo8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo8)
            Me.columndescripcion8 = New Global.System.Data.DataColumn("descripcion8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion8)
            Me.columncantidad8 = New Global.System.Data.DataColumn("cantidad8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad8)
            Me.columnunitario8 = New Global.System.Data.DataColumn("unitario8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario8)
            Me.columntotal8 = New Global.System.Data.DataColumn("total8", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal8)
            Me.columnarticulo9 = New Global.System.Data.DataColumn("articulo9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarticulo9)
            Me.columndescripcion9 = New Global.System.Data.DataColumn("descripcion9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion9)
            Me.columncantidad9 = New Global.System.Data.DataColumn("cantidad9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad9)
            Me.columnunitario9 = New Global.System.Data.DataColumn("unitario9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunitario9)
            Me.columntotal9 = New Global.System.Data.DataColumn("total9", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal9)
            Me.columncodigobarra = New Global.System.Data.DataColumn("codigobarra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigobarra)
            Me.columntipocomp = New Global.System.Data.DataColumn("tipocomp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipocomp)
            Me.columntipoiva = New Global.System.Data.DataColumn("tipoiva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoiva)
            Me.columnciudad = New Global.System.Data.DataColumn("ciudad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnciudad)
            Me.columnmes = New Global.System.Data.DataColumn("mes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmes)
            Me.columnletras = New Global.System.Data.DataColumn("letras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnletras)
            Me.columnobserva = New Global.System.Data.DataColumn("observa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobserva)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columncodcli = New Global.System.Data.DataColumn("codcli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodcli)
            Me.columnestado = New Global.System.Data.DataColumn("estado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestado)
            Me.columnfechap = New Global.System.Data.DataColumn("fechap", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechap)
            Me.columnhorap = New Global.System.Data.DataColumn("horap", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhorap)
            Me.columnCuoCuotas = New Global.System.Data.DataColumn("CuoCuotas", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuoCuotas)
            Me.columnCuoImporte = New Global.System.Data.DataColumn("CuoImporte", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuoImporte)
            Me.columnrazonsoc.MaxLength = 50
            Me.columnnro_let.MaxLength = 8
            Me.columncuit.MaxLength = 11
            Me.columndomicilio.MaxLength = 50
            Me.columnprovincia.MaxLength = 50
            Me.columnarticulo0.MaxLength = 10
            Me.columndescripcion0.MaxLength = 60
            Me.columnarticulo1.MaxLength = 10
            Me.columndescripcion1.MaxLength = 60
            Me.columnarticulo2.MaxLength = 10
            Me.columndescripcion2.MaxLength = 60
            Me.columnarticulo3.MaxLength = 10
            Me.columndescripcion3.MaxLength = 60
            Me.columnarticulo4.MaxLength = 10
            Me.columndescripcion4.MaxLength = 60
            Me.columnarticulo5.MaxLength = 10
            Me.columndescripcion5.MaxLength = 60
            Me.columnarticulo6.MaxLength = 10
            Me.columndescripcion6.MaxLength = 60
            Me.columnarticulo7.MaxLength = 10
            Me.columndescripcion7.MaxLength = 60
            Me.columnarticulo8.MaxLength = 10
            Me.columndescripcion8.MaxLength = 60
            Me.columnarticulo9.MaxLength = 10
            Me.columndescripcion9.MaxLength = 60
            Me.columncodigobarra.MaxLength = 50
            Me.columntipocomp.MaxLength = 10
            Me.columntipoiva.MaxLength = 20
            Me.columnciudad.MaxLength = 30
            Me.columnmes.MaxLength = 15
            Me.columnletras.MaxLength = 250
            Me.columnobserva.MaxLength = 100
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columncodcli.MaxLength = 5
            Me.columnestado.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewCtasCtes1Row() As CtasCtes1Row
            Return CType(Me.NewRow,CtasCtes1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CtasCtes1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CtasCtes1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CtasCtes1RowChangedEvent) Is Nothing) Then
                RaiseEvent CtasCtes1RowChanged(Me, New CtasCtes1RowChangeEvent(CType(e.Row,CtasCtes1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CtasCtes1RowChangingEvent) Is Nothing) Then
                RaiseEvent CtasCtes1RowChanging(Me, New CtasCtes1RowChangeEvent(CType(e.Row,CtasCtes1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CtasCtes1RowDeletedEvent) Is Nothing) Then
                RaiseEvent CtasCtes1RowDeleted(Me, New CtasCtes1RowChangeEvent(CType(e.Row,CtasCtes1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CtasCtes1RowDeletingEvent) Is Nothing) Then
                RaiseEvent CtasCtes1RowDeleting(Me, New CtasCtes1RowChangeEvent(CType(e.Row,CtasCtes1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveCtasCtes1Row(ByVal row As CtasCtes1Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    Partial Public Class CtasCtesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCtasCtes As CtasCtesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCtasCtes = CType(Me.Table,CtasCtesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.unitario1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario1' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.unitario1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.total1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total1' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.total1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.articulo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo2' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.articulo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion2() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.descripcion2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion2' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.descripcion2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.cantidad2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad2' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.cantidad2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.unitario2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario2' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.unitario2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.total2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total2' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.total2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.articulo3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo3' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.articulo3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion3() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.descripcion3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion3' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.descripcion3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.cantidad3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad3' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.cantidad3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.unitario3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario3' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.unitario3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total3() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.total3Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total3' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.total3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.articulo4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo4' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.articulo4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion4() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.descripcion4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion4' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.descripcion4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.cantidad4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad4' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.cantidad4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.unitario4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario4' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.unitario4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total4() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.total4Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total4' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.total4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.articulo5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo5' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.articulo5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.descripcion5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion5' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.descripcion5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.cantidad5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad5' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.cantidad5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.unitario5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario5' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.unitario5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.total5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total5' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.total5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.articulo6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo6' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.articulo6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.descripcion6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion6' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.descripcion6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.cantidad6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad6' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.cantidad6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.unitario6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario6' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.unitario6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.total6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total6' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.total6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.articulo7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo7' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.articulo7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.descripcion7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion7' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.descripcion7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.cantidad7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad7' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.cantidad7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.unitario7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario7' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.unitario7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.total7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total7' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.total7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.articulo8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo8' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.articulo8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.descripcion8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion8' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.descripcion8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad8() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.cantidad8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad8' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.cantidad8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario8() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.unitario8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario8' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.unitario8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total8() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.total8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total8' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.total8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes.articulo9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo9' de la tabla 'CtasCtes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes.articulo9Column) = value
            End Set
        End Property
        
    End Class
    
    Partial Public Class CtasCtes1Row
        Inherits Global.System.Data.DataRow
        
        Private tableCtasCtes1 As CtasCtes1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCtasCtes1 = CType(Me.Table,CtasCtes1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.articulo5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo5' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.articulo5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion5() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.descripcion5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion5' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.descripcion5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.cantidad5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad5' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.cantidad5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.unitario5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario5' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.unitario5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total5() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.total5Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total5' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.total5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.articulo6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo6' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.articulo6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion6() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.descripcion6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion6' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.descripcion6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.cantidad6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad6' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.cantidad6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.unitario6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario6' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.unitario6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total6() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.total6Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total6' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.total6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.articulo7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo7' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.articulo7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion7() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.descripcion7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion7' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.descripcion7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.cantidad7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad7' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.cantidad7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.unitario7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario7' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.unitario7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total7() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.total7Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total7' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.total7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.articulo8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo8' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.articulo8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion8() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.descripcion8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion8' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.descripcion8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad8() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.cantidad8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad8' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.cantidad8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario8() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.unitario8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario8' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.unitario8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total8() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.total8Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total8' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.total8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property articulo9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.articulo9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'articulo9' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.articulo9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property descripcion9() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.descripcion9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'descripcion9' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.descripcion9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property cantidad9() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.cantidad9Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'cantidad9' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.cantidad9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property unitario9() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.unitario9Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'unitario9' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.unitario9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property total9() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.total9Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'total9' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.total9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property codigobarra() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.codigobarraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'codigobarra' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.codigobarraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property tipocomp() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.tipocompColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'tipocomp' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.tipocompColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property tipoiva() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.tipoivaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'tipoiva' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.tipoivaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ciudad() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.ciudadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ciudad' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.ciudadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property mes() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.mesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'mes' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.mesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property letras() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.letrasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'letras' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.letrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property observa() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.observaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'observa' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.observaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'id' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property codcli() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.codcliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'codcli' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.codcliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property estado() As String
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.estadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'estado' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.estadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property fechap() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.fechapColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'fechap' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.fechapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property horap() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.horapColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'horap' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.horapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CuoCuotas() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCtasCtes1.CuoCuotasColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CuoCuotas' de la tabla 'CtasCtes1' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCtasCtes1.CuoCuotasColumn) = value
            End Set
        End Property
        
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class CtasCtes1RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CtasCtes1Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As CtasCtes1Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As CtasCtes1Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

Namespace dsVariosTableAdapters
    
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class CtasCtesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me._connection = New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Varios.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT * FROM varios", Me._connection)
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As dsVarios.CtasCtesDataTable) As Integer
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
    Partial Public Class CtasCtes1TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me._connection = New Global.System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\VET.NET\Bases\Varios.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter("SELECT varios.* FROM varios, consultas WHERE varios.nro_let = consultas.nro1", Me._connection)
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As dsVarios.CtasCtes1DataTable) As Integer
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
