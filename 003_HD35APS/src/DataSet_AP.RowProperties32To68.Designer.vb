Option Strict Off
Option Explicit On

Partial Public Class DataSet_AP
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_APRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn32() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn32' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn33() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn33' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn34() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn34' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn35() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn35' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn36() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn36' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn37() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn37' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn38() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn38' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn39() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn39' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn40() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn40' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn41() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn41' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn42() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn42' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn43() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn43' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn44() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn44' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn45() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn45' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn46() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn46' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn47() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn47' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn48() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn48' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn49() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn49' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn50() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn50' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn51() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn51Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn51' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn52() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn52Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn52' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn52Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn53() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn53Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn53' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn53Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn54() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn54Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn54' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn55() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn55Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn55' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn55Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn56() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn56Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn56' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn56Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn57() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn57Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn57' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn57Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn58() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn58Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn58' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn58Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn59() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn59Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn59' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn59Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn60() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn60Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn60' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn60Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn61() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn61Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn61' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn61Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn62() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn62Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn62' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn62Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn63() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn63Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn63' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn63Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn64() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn64Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn64' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn64Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn65() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn65Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn65' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn65Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn66() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn66Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn66' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn66Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn67() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn67Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn67' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn67Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataColumn68() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTable_AP.DataColumn68Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataColumn68' nella tabella 'DataTable_AP' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTable_AP.DataColumn68Column) = value
            End Set
        End Property
        
    End Class
    
End Class
