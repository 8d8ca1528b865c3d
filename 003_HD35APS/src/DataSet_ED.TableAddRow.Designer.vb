Partial Public Class DataSet_ED
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_EDDataTable
        Inherits Global.System.Data.TypedTableBase(Of DataTable_EDRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn215Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn215
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn216Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn216
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn217Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn217
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn218Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn218
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn219Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn219
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn220Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn220
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn221Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn221
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn222Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn222
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn223Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn223
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn224Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn224
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn225Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn225
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn226Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn226
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn227Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn227
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn228Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn228
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn229Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn229
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn231Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn231
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn232Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn232
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn233Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn233
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn234Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn234
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn235Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn235
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn236Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn236
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn237Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn237
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn238Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn238
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn239Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn239
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn240Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn240
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn241Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn241
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn242Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn242
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn243Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn243
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn244Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn244
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn245Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn245
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn246Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn246
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn247Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn247
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn248Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn248
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn249Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn249
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn250Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn250
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn251Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn251
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable_EDRow
            Get
                Return CType(Me.Rows(index),DataTable_EDRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDataTable_EDRow(ByVal row As DataTable_EDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDataTable_EDRow( _
                    ByVal DataColumn1 As String,  _
                    ByVal DataColumn2 As String,  _
                    ByVal DataColumn3 As String,  _
                    ByVal DataColumn4 As String,  _
                    ByVal DataColumn5 As String,  _
                    ByVal DataColumn6 As String,  _
                    ByVal DataColumn7 As String,  _
                    ByVal DataColumn8 As String,  _
                    ByVal DataColumn9 As String,  _
                    ByVal DataColumn10 As String,  _
                    ByVal DataColumn11 As String,  _
                    ByVal DataColumn12 As String,  _
                    ByVal DataColumn13 As String,  _
                    ByVal DataColumn14 As String,  _
                    ByVal DataColumn15 As String,  _
                    ByVal DataColumn16 As String,  _
                    ByVal DataColumn17 As String,  _
                    ByVal DataColumn18 As String,  _
                    ByVal DataColumn19 As String,  _
                    ByVal DataColumn20 As String,  _
                    ByVal DataColumn21 As String,  _
                    ByVal DataColumn22 As String,  _
                    ByVal DataColumn23 As String,  _
                    ByVal DataColumn24 As String,  _
                    ByVal DataColumn25 As String,  _
                    ByVal DataColumn26 As String,  _
                    ByVal DataColumn27 As String,  _
                    ByVal DataColumn28 As String,  _
                    ByVal DataColumn29 As String,  _
                    ByVal DataColumn30 As String,  _
                    ByVal DataColumn31 As String,  _
                    ByVal DataColumn32 As String,  _
                    ByVal DataColumn33 As String,  _
                    ByVal DataColumn34 As String,  _
                    ByVal DataColumn35 As String,  _
                    ByVal DataColumn36 As String,  _
                    ByVal DataColumn37 As String,  _
                    ByVal DataColumn38 As String,  _
                    ByVal DataColumn39 As String,  _
                    ByVal DataColumn40 As String,  _
                    ByVal DataColumn41 As String,  _
                    ByVal DataColumn42 As String,  _
                    ByVal DataColumn43 As String,  _
                    ByVal DataColumn44 As String,  _
                    ByVal DataColumn45 As String,  _
                    ByVal DataColumn46 As String,  _
                    ByVal DataColumn47 As String,  _
                    ByVal DataColumn48 As String,  _
                    ByVal DataColumn49 As String,  _
                    ByVal title_1 As String,  _
                    ByVal title_2 As String,  _
                    ByVal footer_1 As String,  _
                    ByVal footer_2 As String,  _
                    ByVal DataColumn50 As String,  _
                    ByVal title_3 As String,  _
                    ByVal DataColumn51 As String,  _
                    ByVal DataColumn52 As String,  _
                    ByVal DataColumn53 As String,  _
                    ByVal DataColumn54 As String,  _
                    ByVal DataColumn55 As String,  _
                    ByVal DataColumn56 As String,  _
                    ByVal DataColumn57 As String,  _
                    ByVal DataColumn58 As String,  _
                    ByVal DataColumn59 As String,  _
                    ByVal DataColumn60 As String,  _
                    ByVal DataColumn61 As String,  _
                    ByVal DataColumn62 As String,  _
                    ByVal DataColumn63 As String,  _
                    ByVal DataColumn64 As String,  _
                    ByVal DataColumn65 As String,  _
                    ByVal DataColumn66 As String,  _
                    ByVal DataColumn67 As String,  _
                    ByVal DataColumn68 As String,  _
                    ByVal DataColumn69 As String,  _
                    ByVal DataColumn70 As String,  _
                    ByVal DataColumn71 As String,  _
                    ByVal DataColumn72 As String,  _
                    ByVal DataColumn73 As String,  _
                    ByVal DataColumn74 As String,  _
                    ByVal DataColumn75 As String,  _
                    ByVal DataColumn76 As String,  _
                    ByVal DataColumn77 As String,  _
                    ByVal DataColumn78 As String,  _
                    ByVal DataColumn79 As String,  _
                    ByVal DataColumn80 As String,  _
                    ByVal DataColumn81 As String,  _
                    ByVal DataColumn82 As String,  _
                    ByVal DataColumn83 As String,  _
                    ByVal DataColumn84 As String,  _
                    ByVal DataColumn85 As String,  _
                    ByVal DataColumn86 As String,  _
                    ByVal DataColumn87 As String,  _
                    ByVal DataColumn88 As String,  _
                    ByVal DataColumn89 As String,  _
                    ByVal DataColumn90 As String,  _
                    ByVal DataColumn91 As String,  _
                    ByVal DataColumn92 As String,  _
                    ByVal DataColumn93 As String,  _
                    ByVal DataColumn94 As String,  _
                    ByVal DataColumn95 As String,  _
                    ByVal DataColumn96 As String,  _
                    ByVal DataColumn97 As String,  _
                    ByVal DataColumn98 As String,  _
                    ByVal DataColumn99 As String,  _
                    ByVal DataColumn100 As String,  _
                    ByVal DataColumn101 As String,  _
                    ByVal DataColumn102 As String,  _
                    ByVal DataColumn103 As String,  _
                    ByVal DataColumn104 As String,  _
                    ByVal DataColumn105 As String,  _
                    ByVal DataColumn106 As String,  _
                    ByVal DataColumn107 As String,  _
                    ByVal DataColumn108 As String,  _
                    ByVal DataColumn109 As String,  _
                    ByVal DataColumn110 As String,  _
                    ByVal DataColumn111 As String,  _
                    ByVal DataColumn112 As String,  _
                    ByVal DataColumn113 As String,  _
                    ByVal DataColumn114 As String,  _
                    ByVal DataColumn115 As String,  _
                    ByVal DataColumn116 As String,  _
                    ByVal DataColumn117 As String,  _
                    ByVal DataColumn118 As String,  _
                    ByVal DataColumn119 As String,  _
                    ByVal DataColumn120 As String,  _
                    ByVal DataColumn121 As String,  _
                    ByVal DataColumn122 As String,  _
                    ByVal DataColumn123 As String,  _
                    ByVal DataColumn124 As String,  _
                    ByVal DataColumn125 As String,  _
                    ByVal DataColumn126 As String,  _
                    ByVal DataColumn127 As String,  _
                    ByVal DataColumn128 As String,  _
                    ByVal DataColumn129 As String,  _
                    ByVal DataColumn130 As String,  _
                    ByVal DataColumn131 As String,  _
                    ByVal DataColumn132 As String,  _
                    ByVal DataColumn133 As String,  _
                    ByVal DataColumn134 As String,  _
                    ByVal DataColumn135 As String,  _
                    ByVal DataColumn136 As String,  _
                    ByVal DataColumn137 As String,  _
                    ByVal DataColumn138 As String,  _
                    ByVal DataColumn139 As String,  _
                    ByVal DataColumn140 As String,  _
                    ByVal DataColumn141 As String,  _
                    ByVal DataColumn142 As String,  _
                    ByVal DataColumn143 As String,  _
                    ByVal DataColumn144 As String,  _
                    ByVal DataColumn145 As String,  _
                    ByVal DataColumn146 As String,  _
                    ByVal DataColumn147 As String,  _
                    ByVal DataColumn148 As String,  _
                    ByVal DataColumn149 As String,  _
                    ByVal DataColumn150 As String,  _
                    ByVal DataColumn151 As String,  _
                    ByVal DataColumn152 As String,  _
                    ByVal DataColumn153 As String,  _
                    ByVal DataColumn154 As String,  _
                    ByVal DataColumn155 As String,  _
                    ByVal DataColumn156 As String,  _
                    ByVal DataColumn157 As String,  _
                    ByVal DataColumn158 As String,  _
                    ByVal DataColumn159 As String,  _
                    ByVal DataColumn160 As String,  _
                    ByVal DataColumn161 As String,  _
                    ByVal DataColumn162 As String,  _
                    ByVal DataColumn163 As String,  _
                    ByVal DataColumn164 As String,  _
                    ByVal DataColumn165 As String,  _
                    ByVal DataColumn166 As String,  _
                    ByVal DataColumn167 As String,  _
                    ByVal DataColumn168 As String,  _
                    ByVal DataColumn169 As String,  _
                    ByVal DataColumn170 As String,  _
                    ByVal DataColumn171 As String,  _
                    ByVal DataColumn172 As String,  _
                    ByVal DataColumn173 As String,  _
                    ByVal DataColumn174 As String,  _
                    ByVal DataColumn175 As String,  _
                    ByVal DataColumn176 As String,  _
                    ByVal DataColumn177 As String,  _
                    ByVal DataColumn178 As String,  _
                    ByVal DataColumn179 As String,  _
                    ByVal DataColumn180 As String,  _
                    ByVal DataColumn181 As String,  _
                    ByVal DataColumn182 As String,  _
                    ByVal DataColumn183 As String,  _
                    ByVal DataColumn184 As String,  _
                    ByVal DataColumn185 As String,  _
                    ByVal DataColumn186 As String,  _
                    ByVal DataColumn187 As String,  _
                    ByVal DataColumn188 As String,  _
                    ByVal DataColumn189 As String,  _
                    ByVal DataColumn190 As String,  _
                    ByVal DataColumn191 As String,  _
                    ByVal DataColumn192 As String,  _
                    ByVal DataColumn193 As String,  _
                    ByVal DataColumn194 As String,  _
                    ByVal DataColumn195 As String,  _
                    ByVal DataColumn196 As String,  _
                    ByVal DataColumn197 As String,  _
                    ByVal DataColumn198 As String,  _
                    ByVal DataColumn199 As String,  _
                    ByVal DataColumn200 As String,  _
                    ByVal DataColumn201 As String,  _
                    ByVal DataColumn202 As String,  _
                    ByVal DataColumn203 As String,  _
                    ByVal DataColumn204 As String,  _
                    ByVal DataColumn205 As String,  _
                    ByVal DataColumn206 As String,  _
                    ByVal DataColumn207 As String,  _
                    ByVal DataColumn208 As String,  _
                    ByVal DataColumn209 As String,  _
                    ByVal DataColumn210 As String,  _
                    ByVal DataColumn211 As String,  _
                    ByVal DataColumn212 As String,  _
                    ByVal DataColumn213 As String,  _
                    ByVal DataColumn214 As String,  _
                    ByVal DataColumn215 As String,  _
                    ByVal DataColumn216 As String,  _
                    ByVal DataColumn217 As String,  _
                    ByVal DataColumn218 As String,  _
                    ByVal DataColumn219 As String,  _
                    ByVal DataColumn220 As String,  _
                    ByVal DataColumn221 As String,  _
                    ByVal DataColumn222 As String,  _
                    ByVal DataColumn223 As String,  _
                    ByVal DataColumn224 As String,  _
                    ByVal DataColumn225 As String,  _
                    ByVal DataColumn226 As String,  _
                    ByVal DataColumn227 As String,  _
                    ByVal DataColumn228 As String,  _
                    ByVal DataColumn229 As String,  _
                    ByVal DataColumn230 As String,  _
                    ByVal DataColumn231 As String,  _
                    ByVal DataColumn232 As String,  _
                    ByVal DataColumn233 As String,  _
                    ByVal DataColumn234 As String,  _
                    ByVal DataColumn235 As String,  _
                    ByVal DataColumn236 As String,  _
                    ByVal DataColumn237 As String,  _
                    ByVal DataColumn238 As String,  _
                    ByVal DataColumn239 As String,  _
                    ByVal DataColumn240 As String,  _
                    ByVal DataColumn241 As String,  _
                    ByVal DataColumn242 As String,  _
                    ByVal DataColumn243 As String,  _
                    ByVal DataColumn244 As String,  _
                    ByVal DataColumn245 As String,  _
                    ByVal DataColumn246 As String,  _
                    ByVal DataColumn247 As String,  _
                    ByVal DataColumn248 As String,  _
                    ByVal DataColumn249 As String,  _
                    ByVal DataColumn250 As String,  _
                    ByVal DataColumn251 As String) As DataTable_EDRow
            Dim rowDataTable_EDRow As DataTable_EDRow = CType(Me.NewRow,DataTable_EDRow)
            Dim columnValuesArray() As Object = New Object() {DataColumn1, DataColumn2, DataColumn3, DataColumn4, DataColumn5, DataColumn6, DataColumn7, DataColumn8, DataColumn9, DataColumn10, DataColumn11, DataColumn12, DataColumn13, DataColumn14, DataColumn15, DataColumn16, DataColumn17, DataColumn18, DataColumn19, DataColumn20, DataColumn21, DataColumn22, DataColumn23, DataColumn24, DataColumn25, DataColumn26, DataColumn27, DataColumn28, DataColumn29, DataColumn30, DataColumn31, DataColumn32, DataColumn33, DataColumn34, DataColumn35, DataColumn36, DataColumn37, DataColumn38, DataColumn39, DataColumn40, DataColumn41, DataColumn42, DataColumn43, DataColumn44, DataColumn45, DataColumn46, DataColumn47, DataColumn48, DataColumn49, title_1, title_2, footer_1, footer_2, DataColumn50, title_3, DataColumn51, DataColumn52, DataColumn53, DataColumn54, DataColumn55, DataColumn56, DataColumn57, DataColumn58, DataColumn59, DataColumn60, DataColumn61, DataColumn62, DataColumn63, DataColumn64, DataColumn65, DataColumn66, DataColumn67, DataColumn68, DataColumn69, DataColumn70, DataColumn71, DataColumn72, DataColumn73, DataColumn74, DataColumn75, DataColumn76, DataColumn77, DataColumn78, DataColumn79, DataColumn80, DataColumn81, DataColumn82, DataColumn83, DataColumn84, DataColumn85, DataColumn86, DataColumn87, DataColumn88, DataColumn89, DataColumn90, DataColumn91, DataColumn92, DataColumn93, DataColumn94, DataColumn95, DataColumn96, DataColumn97, DataColumn98, DataColumn99, DataColumn100, DataColumn101, DataColumn102, DataColumn103, DataColumn104, DataColumn105, DataColumn106, DataColumn107, DataColumn108, DataColumn109, DataColumn110, DataColumn111, DataColumn112, DataColumn113, DataColumn114, DataColumn115, DataColumn116, DataColumn117, DataColumn118, DataColumn119, DataColumn120, DataColumn121, DataColumn122, DataColumn123, DataColumn124, DataColumn125, DataColumn126, DataColumn127, DataColumn128, DataColumn129, DataColumn130, DataColumn131, DataColumn132, DataColumn133, DataColumn134, DataColumn135, DataColumn136, DataColumn137, DataColumn138, DataColumn139, DataColumn140, DataColumn141, DataColumn142, DataColumn143, DataColumn144, DataColumn145, DataColumn146, DataColumn147, DataColumn148, DataColumn149, DataColumn150, DataColumn151, DataColumn152, DataColumn153, DataColumn154, DataColumn155, DataColumn156, DataColumn157, DataColumn158, DataColumn159, DataColumn160, DataColumn161, DataColumn162, DataColumn163, DataColumn164, DataColumn165, DataColumn166, DataColumn167, DataColumn168, DataColumn169, DataColumn170, DataColumn171, DataColumn172, DataColumn173, DataColumn174, DataColumn175, DataColumn176, DataColumn177, DataColumn178, DataColumn179, DataColumn180, DataColumn181, DataColumn182, DataColumn183, DataColumn184, DataColumn185, DataColumn186, DataColumn187, DataColumn188, DataColumn189, DataColumn190, DataColumn191, DataColumn192, DataColumn193, DataColumn194, DataColumn195, DataColumn196, DataColumn197, DataColumn198, DataColumn199, DataColumn200, DataColumn201, DataColumn202, DataColumn203, DataColumn204, DataColumn205, DataColumn206, DataColumn207, DataColumn208, DataColumn209, DataColumn210, DataColumn211, DataColumn212, DataColumn213, DataColumn214, DataColumn215, DataColumn216, DataColumn217, DataColumn218, DataColumn219, DataColumn220, DataColumn221, DataColumn222, DataColumn223, DataColumn224, DataColumn225, DataColumn226, DataColumn227, DataColumn228, DataColumn229, DataColumn230, DataColumn231, DataColumn232, DataColumn233, DataColumn234, DataColumn235, DataColumn236, DataColumn237, DataColumn238, DataColumn239, DataColumn240, DataColumn241, DataColumn242, DataColumn243, DataColumn244, DataColumn245, DataColumn246, DataColumn247, DataColumn248, DataColumn249, DataColumn250, DataColumn251}
            rowDataTable_EDRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable_EDRow)
            Return rowDataTable_EDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable_EDDataTable = CType(MyBase.Clone,DataTable_EDDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable_EDDataTable()
        End Function
        
    End Class
    
End Class
