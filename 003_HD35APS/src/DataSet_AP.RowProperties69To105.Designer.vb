Option Strict Off
Option Explicit On

Partial Public Class DataSet_AP
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_APRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn69() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn69Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn69' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn69Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn70() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn70Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn70' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn70Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn71() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn71Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn71' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn71Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn72() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn72Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn72' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn72Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn73() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn73Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn73' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn73Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn74() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn74Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn74' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn74Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn75() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn75Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn75' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn75Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn76() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn76Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn76' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn76Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn77() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn77Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn77' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn77Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn78() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn78Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn78' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn78Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn79() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn79Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn79' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn79Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn80() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn80Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn80' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn80Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn81() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn81Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn81' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn81Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn82() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn82Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn82' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn82Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn83() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn83Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn83' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn83Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn84() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn84Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn84' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn84Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn85() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn85Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn85' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn85Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn86() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn86Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn86' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn86Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn87() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn87Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn87' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn87Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn88() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn88Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn88' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn88Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn89() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn89Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn89' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn89Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn90() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn90Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn90' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn90Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn91() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn91Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn91' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn91Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn92() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn92Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn92' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn92Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn93() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn93Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn93' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn93Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn94() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn94Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn94' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn94Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn95() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn95Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn95' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn95Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn96() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn96Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn96' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn96Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn97() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn97Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn97' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn97Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn98() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn98Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn98' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn98Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn99() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn99Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn99' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn99Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn100() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn100Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn100' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn101() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn101Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn101' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn101Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn102() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn102Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn102' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn102Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn103() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn103Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn103' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn103Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn104() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn104Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn104' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn104Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn105() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn105Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn105' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn105Column) = value
            End Set
        End Property
        
    End Class
    
End Class
