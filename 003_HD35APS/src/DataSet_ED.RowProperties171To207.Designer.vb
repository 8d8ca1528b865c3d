Option Strict Off
Option Explicit On

Partial Public Class DataSet_ED
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_EDRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn171() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn171Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn171' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn171Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn172() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn172Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn172' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn172Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn173() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn173Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn173' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn173Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn174() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn174Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn174' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn174Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn175() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn175Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn175' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn175Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn176() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn176Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn176' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn176Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn177() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn177Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn177' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn177Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn178() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn178Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn178' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn178Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn179() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn179Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn179' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn179Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn180() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn180Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn180' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn180Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn181() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn181Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn181' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn181Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn182() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn182Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn182' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn182Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn183() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn183Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn183' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn183Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn184() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn184Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn184' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn184Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn185() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn185Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn185' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn185Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn186() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn186Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn186' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn186Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn187() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn187Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn187' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn187Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn188() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn188Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn188' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn188Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn189() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn189Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn189' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn189Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn190() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn190Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn190' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn190Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn191() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn191Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn191' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn191Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn192() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn192Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn192' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn192Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn193() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn193Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn193' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn193Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn194() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn194Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn194' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn194Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn195() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn195Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn195' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn195Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn196() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn196Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn196' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn196Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn197() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn197Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn197' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn197Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn198() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn198Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn198' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn198Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn199() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn199Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn199' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn199Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn200() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn200Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn200' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn200Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn201() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn201Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn201' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn201Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn202() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn202Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn202' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn202Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn203() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn203Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn203' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn203Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn204() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn204Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn204' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn204Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn205() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn205Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn205' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn205Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn206() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn206Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn206' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn206Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn207() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn207Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn207' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn207Column) = value
            End Set
        End Property
        
    End Class
    
End Class
