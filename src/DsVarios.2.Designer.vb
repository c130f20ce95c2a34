Option Strict Off
Option Explicit On

Partial Public Class dsVarios
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CtasCtesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCtasCtes As CtasCtesDataTable
        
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
    
End Class
