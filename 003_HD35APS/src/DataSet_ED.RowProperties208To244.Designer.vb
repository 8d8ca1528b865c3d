Partial Public Class DataSet_ED
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_EDRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn208() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn208Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn208' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn208Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn209() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn209Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn209' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn209Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn210() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn210Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn210' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn211() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn211Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn211' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn211Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn212() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn212Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn212' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn212Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn213() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn213Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn213' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn213Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn214() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn214Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn214' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn214Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn215() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn215Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn215' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn215Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn216() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn216Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn216' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn216Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn217() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn217Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn217' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn217Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn218() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn218Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn218' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn218Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn219() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn219Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn219' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn219Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn220() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn220Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn220' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn220Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn221() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn221Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn221' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn221Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn222() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn222Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn222' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn222Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn223() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn223Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn223' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn223Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn224() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn224Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn224' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn224Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn225() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn225Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn225' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn225Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn226() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn226Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn226' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn226Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn227() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn227Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn227' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn227Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn228() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn228Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn228' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn228Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn229() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn229Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn229' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn229Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn230() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn230Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn230' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn230Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn231() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn231Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn231' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn231Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn232() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn232Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn232' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn232Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn233() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn233Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn233' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn233Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn234() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn234Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn234' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn234Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn235() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn235Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn235' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn235Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn236() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn236Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn236' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn236Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn237() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn237Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn237' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn237Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn238() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn238Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn238' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn238Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn239() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn239Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn239' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn239Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn240() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn240Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn240' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn240Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn241() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn241Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn241' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn241Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn242() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn242Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn242' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn242Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn243() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn243Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn243' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn243Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn244() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn244Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn244' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn244Column) = value
            End Set
        End Property
        
    End Class
    
End Class
