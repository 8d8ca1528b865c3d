Option Strict Off
Option Explicit On

Partial Public Class DataSet_ED
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_EDRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn60() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn60Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn60' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn60Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn61() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn61Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn61' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn61Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn62() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn62Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn62' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn62Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn63() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn63Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn63' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn63Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn64() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn64Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn64' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn64Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn65() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn65Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn65' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn65Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn66() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn66Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn66' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn66Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn67() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn67Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn67' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn67Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn68() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn68Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn68' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn68Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn69() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn69Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn69' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn69Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn70() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn70Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn70' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn70Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn71() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn71Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn71' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn71Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn72() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn72Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn72' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn72Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn73() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn73Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn73' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn73Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn74() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn74Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn74' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn74Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn75() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn75Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn75' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn75Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn76() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn76Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn76' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn76Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn77() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn77Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn77' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn77Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn78() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn78Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn78' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn78Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn79() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn79Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn79' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn79Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn80() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn80Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn80' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn80Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn81() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn81Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn81' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn81Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn82() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn82Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn82' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn82Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn83() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn83Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn83' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn83Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn84() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn84Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn84' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn84Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn85() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn85Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn85' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn85Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn86() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn86Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn86' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn86Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn87() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn87Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn87' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn87Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn88() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn88Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn88' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn88Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn89() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn89Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn89' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn89Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn90() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn90Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn90' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn90Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn91() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn91Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn91' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn91Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn92() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn92Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn92' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn92Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn93() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn93Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn93' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn93Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn94() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn94Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn94' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn94Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn95() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn95Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn95' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn95Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn96() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn96Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn96' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn96Column) = value
            End Set
        End Property
        
    End Class
    
End Class
