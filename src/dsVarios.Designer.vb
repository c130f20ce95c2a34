Option Strict Off
Option Explicit On

Partial Public Class dsVarios
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CtasCtes1DataTable
        Inherits Global.System.Data.TypedTableBase(Of CtasCtes1Row)
        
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
    
End Class
