Option Strict Off
Option Explicit On

Partial Public Class DataSet_AP
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_APRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn106() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn106Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn106' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn106Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn107() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn107Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn107' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn107Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn108() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn108Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn108' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn108Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn109() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn109Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn109' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn109Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn110() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn110Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn110' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn110Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn111() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn111Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn111' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn111Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn112() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn112Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn112' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn112Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn113() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn113Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn113' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn113Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn114() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn114Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn114' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn114Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn115() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn115Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn115' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn115Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn116() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn116Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn116' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn116Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn117() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn117Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn117' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn117Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn118() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn118Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn118' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn118Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn119() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn119Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn119' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn119Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn120() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn120Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn120' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn120Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn121() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn121Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn121' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn121Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn122() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn122Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn122' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn122Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn123() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn123Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn123' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn123Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn124() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn124Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn124' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn124Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn125() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn125Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn125' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn125Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn126() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn126Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn126' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn126Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn127() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn127Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn127' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn127Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn128() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn128Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn128' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn128Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn129() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn129Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn129' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn129Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn130() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn130Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn130' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn130Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn131() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn131Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn131' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn131Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn132() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn132Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn132' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn132Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn133() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn133Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn133' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn133Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn134() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn134Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn134' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn134Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn135() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn135Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn135' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn135Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn136() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn136Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn136' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn136Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn137() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn137Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn137' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn137Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn138() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn138Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn138' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn138Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn139() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn139Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn139' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn139Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn140() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn140Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn140' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn140Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn141() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn141Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn141' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn141Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn142() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn142Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn142' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn142Column) = value
            End Set
        End Property
        
    End Class
    
End Class
