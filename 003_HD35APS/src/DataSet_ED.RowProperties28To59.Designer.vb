Option Strict Off
Option Explicit On

Partial Public Class DataSet_ED
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_EDRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn28() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn28' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn29() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn29' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn30() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn30' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn31() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn31' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn32() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn32' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn33() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn33' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn34() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn34' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn35() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn35' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn36() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn36' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn37() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn37' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn38() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn38' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn39() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn39' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn40() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn40' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn41() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn41' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn42() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn42' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn43() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn43' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn44() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn44' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn45() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn45' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn46() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn46' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn47() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn47' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn48() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn48' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn49() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn49' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property title_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.title_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'title_1' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.title_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property title_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.title_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'title_2' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.title_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property footer_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.footer_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'footer_1' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.footer_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property footer_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.footer_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'footer_2' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.footer_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn50() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn50' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property title_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.title_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'title_3' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.title_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn51() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn51Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn51' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn52() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn52Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn52' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn52Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn53() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn53Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn53' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn53Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn54() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn54Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn54' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn55() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn55Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn55' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn55Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn56() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn56Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn56' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn56Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn57() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn57Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn57' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn57Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn58() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn58Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn58' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn58Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn59() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_ED.DataColumn59Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn59' nella tabella 'DataTable_ED' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_ED.DataColumn59Column) = value
            End Set
        End Property
        
    End Class
    
End Class
