Option Strict Off
Option Explicit On

Partial Public Class dsVarios
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CtasCtes1Row
        Inherits Global.System.Data.DataRow
        
        Private tableCtasCtes1 As CtasCtes1DataTable
        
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
    
End Class
