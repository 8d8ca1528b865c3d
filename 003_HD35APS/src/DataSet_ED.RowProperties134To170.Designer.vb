Option Strict Off
Option Explicit On

Partial Public Class DataSet_ED
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_EDRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn134() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn134Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn134' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn134Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn135() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn135Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn135' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn135Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn136() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn136Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn136' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn136Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn137() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn137Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn137' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn137Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn138() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn138Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn138' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn138Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn139() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn139Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn139' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn139Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn140() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn140Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn140' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn140Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn141() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn141Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn141' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn141Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn142() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn142Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn142' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn142Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn143() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn143Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn143' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn143Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn144() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn144Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn144' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn144Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn145() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn145Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn145' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn145Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn146() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn146Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn146' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn146Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn147() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn147Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn147' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn147Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn148() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn148Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn148' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn148Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn149() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn149Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn149' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn149Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn150() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn150Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn150' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn150Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn151() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn151Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn151' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn151Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn152() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn152Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn152' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn152Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn153() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn153Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn153' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn153Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn154() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn154Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn154' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn154Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn155() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn155Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn155' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn155Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn156() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn156Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn156' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn156Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn157() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn157Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn157' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn157Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn158() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn158Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn158' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn158Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn159() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn159Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn159' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn159Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn160() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn160Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn160' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn160Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn161() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn161Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn161' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn161Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn162() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn162Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn162' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn162Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn163() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn163Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn163' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn163Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn164() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn164Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn164' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn164Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn165() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn165Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn165' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn165Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn166() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn166Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn166' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn166Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn167() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn167Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn167' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn167Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn168() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn168Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn168' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn168Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn169() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn169Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn169' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn169Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn170() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn170Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn170' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn170Column) = value
            End Set
        End Property
        
    End Class
    
End Class
