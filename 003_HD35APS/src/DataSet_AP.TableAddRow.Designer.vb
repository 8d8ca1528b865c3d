Partial Public Class DataSet_AP
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTable_APDataTable
        Inherits Global.System.Data.TypedTableBase(Of DataTable_APRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn135Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn135
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn136Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn136
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn137Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn137
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn138Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn138
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn139Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn139
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn140Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn140
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn141Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn141
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn142Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn142
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn143Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn143
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn144Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn144
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn145Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn145
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn146Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn146
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn147Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn147
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn148Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn148
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn149Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn149
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn150Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn150
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property title_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntitle_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property title_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntitle_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property title_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntitle_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property footer_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfooter_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property footer_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfooter_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable_APRow
            Get
                Return CType(Me.Rows(index),DataTable_APRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDataTable_APRow(ByVal row As DataTable_APRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDataTable_APRow( _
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
                    ByVal DataColumn50 As String,  _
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
                    ByVal title_1 As String,  _
                    ByVal title_2 As String,  _
                    ByVal title_3 As String,  _
                    ByVal footer_1 As String,  _
                    ByVal footer_2 As String) As DataTable_APRow
            Dim rowDataTable_APRow As DataTable_APRow = CType(Me.NewRow,DataTable_APRow)
            Dim columnValuesArray() As Object = New Object() {DataColumn1, DataColumn2, DataColumn3, DataColumn4, DataColumn5, DataColumn6, DataColumn7, DataColumn8, DataColumn9, DataColumn10, DataColumn11, DataColumn12, DataColumn13, DataColumn14, DataColumn15, DataColumn16, DataColumn17, DataColumn18, DataColumn19, DataColumn20, DataColumn21, DataColumn22, DataColumn23, DataColumn24, DataColumn25, DataColumn26, DataColumn27, DataColumn28, DataColumn29, DataColumn30, DataColumn31, DataColumn32, DataColumn33, DataColumn34, DataColumn35, DataColumn36, DataColumn37, DataColumn38, DataColumn39, DataColumn40, DataColumn41, DataColumn42, DataColumn43, DataColumn44, DataColumn45, DataColumn46, DataColumn47, DataColumn48, DataColumn49, DataColumn50, DataColumn51, DataColumn52, DataColumn53, DataColumn54, DataColumn55, DataColumn56, DataColumn57, DataColumn58, DataColumn59, DataColumn60, DataColumn61, DataColumn62, DataColumn63, DataColumn64, DataColumn65, DataColumn66, DataColumn67, DataColumn68, DataColumn69, DataColumn70, DataColumn71, DataColumn72, DataColumn73, DataColumn74, DataColumn75, DataColumn76, DataColumn77, DataColumn78, DataColumn79, DataColumn80, DataColumn81, DataColumn82, DataColumn83, DataColumn84, DataColumn85, DataColumn86, DataColumn87, DataColumn88, DataColumn89, DataColumn90, DataColumn91, DataColumn92, DataColumn93, DataColumn94, DataColumn95, DataColumn96, DataColumn97, DataColumn98, DataColumn99, DataColumn100, DataColumn101, DataColumn102, DataColumn103, DataColumn104, DataColumn105, DataColumn106, DataColumn107, DataColumn108, DataColumn109, DataColumn110, DataColumn111, DataColumn112, DataColumn113, DataColumn114, DataColumn115, DataColumn116, DataColumn117, DataColumn118, DataColumn119, DataColumn120, DataColumn121, DataColumn122, DataColumn123, DataColumn124, DataColumn125, DataColumn126, DataColumn127, DataColumn128, DataColumn129, DataColumn130, DataColumn131, DataColumn132, DataColumn133, DataColumn134, DataColumn135, DataColumn136, DataColumn137, DataColumn138, DataColumn139, DataColumn140, DataColumn141, DataColumn142, DataColumn143, DataColumn144, DataColumn145, DataColumn146, DataColumn147, DataColumn148, DataColumn149, DataColumn150, title_1, title_2, title_3, footer_1, footer_2}
            rowDataTable_APRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDataTable_APRow)
            Return rowDataTable_APRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DataTable_APDataTable = CType(MyBase.Clone,DataTable_APDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DataTable_APDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnDataColumn1 = MyBase.Columns("DataColumn1")
            Me.columnDataColumn2 = MyBase.Columns("DataColumn2")
            Me.columnDataColumn3 = MyBase.Columns("DataColumn3")
            Me.columnDataColumn4 = MyBase.Columns("DataColumn4")
            Me.columnDataColumn5 = MyBase.Columns("DataColumn5")
            Me.columnDataColumn6 = MyBase.Columns("DataColumn6")
            Me.columnDataColumn7 = MyBase.Columns("DataColumn7")
            Me.columnDataColumn8 = MyBase.Columns("DataColumn8")
            Me.columnDataColumn9 = MyBase.Columns("DataColumn9")
            Me.columnDataColumn10 = MyBase.Columns("DataColumn10")
            Me.columnDataColumn11 = MyBase.Columns("DataColumn11")
            Me.columnDataColumn12 = MyBase.Columns("DataColumn12")
            Me.columnDataColumn13 = MyBase.Columns("DataColumn13")
            Me.columnDataColumn14 = MyBase.Columns("DataColumn14")
            Me.columnDataColumn15 = MyBase.Columns("DataColumn15")
            Me.columnDataColumn16 = MyBase.Columns("DataColumn16")
            Me.columnDataColumn17 = MyBase.Columns("DataColumn17")
            Me.columnDataColumn18 = MyBase.Columns("DataColumn18")
            Me.columnDataColumn19 = MyBase.Columns("DataColumn19")
            Me.columnDataColumn20 = MyBase.Columns("DataColumn20")
            Me.columnDataColumn21 = MyBase.Columns("DataColumn21")
            Me.columnDataColumn22 = MyBase.Columns("DataColumn22")
            Me.columnDataColumn23 = MyBase.Columns("DataColumn23")
            Me.columnDataColumn24 = MyBase.Columns("DataColumn24")
            Me.columnDataColumn25 = MyBase.Columns("DataColumn25")
            Me.columnDataColumn26 = MyBase.Columns("DataColumn26")
            Me.columnDataColumn27 = MyBase.Columns("DataColumn27")
            Me.columnDataColumn28 = MyBase.Columns("DataColumn28")
            Me.columnDataColumn29 = MyBase.Columns("DataColumn29")
            Me.columnDataColumn30 = MyBase.Columns("DataColumn30")
            Me.columnDataColumn31 = MyBase.Columns("DataColumn31")
            Me.columnDataColumn32 = MyBase.Columns("DataColumn32")
            Me.columnDataColumn33 = MyBase.Columns("DataColumn33")
            Me.columnDataColumn34 = MyBase.Columns("DataColumn34")
            Me.columnDataColumn35 = MyBase.Columns("DataColumn35")
            Me.columnDataColumn36 = MyBase.Columns("DataColumn36")
            Me.columnDataColumn37 = MyBase.Columns("DataColumn37")
            Me.columnDataColumn38 = MyBase.Columns("DataColumn38")
            Me.columnDataColumn39 = MyBase.Columns("DataColumn39")
            Me.columnDataColumn40 = MyBase.Columns("DataColumn40")
            Me.columnDataColumn41 = MyBase.Columns("DataColumn41")
            Me.columnDataColumn42 = MyBase.Columns("DataColumn42")
            Me.columnDataColumn43 = MyBase.Columns("DataColumn43")
            Me.columnDataColumn44 = MyBase.Columns("DataColumn44")
            Me.columnDataColumn45 = MyBase.Columns("DataColumn45")
            Me.columnDataColumn46 = MyBase.Columns("DataColumn46")
            Me.columnDataColumn47 = MyBase.Columns("DataColumn47")
            Me.columnDataColumn48 = MyBase.Columns("DataColumn48")
            Me.columnDataColumn49 = MyBase.Columns("DataColumn49")
            Me.columnDataColumn50 = MyBase.Columns("DataColumn50")
            Me.columnDataColumn51 = MyBase.Columns("DataColumn51")
            Me.columnDataColumn52 = MyBase.Columns("DataColumn52")
            Me.columnDataColumn53 = MyBase.Columns("DataColumn53")
            Me.columnDataColumn54 = MyBase.Columns("DataColumn54")
            Me.columnDataColumn55 = MyBase.Columns("DataColumn55")
            Me.columnDataColumn56 = MyBase.Columns("DataColumn56")
            Me.columnDataColumn57 = MyBase.Columns("DataColumn57")
            Me.columnDataColumn58 = MyBase.Columns("DataColumn58")
            Me.columnDataColumn59 = MyBase.Columns("DataColumn59")
            Me.columnDataColumn60 = MyBase.Columns("DataColumn60")
            Me.columnDataColumn61 = MyBase.Columns("DataColumn61")
            Me.columnDataColumn62 = MyBase.Columns("DataColumn62")
            Me.columnDataColumn63 = MyBase.Columns("DataColumn63")
            Me.columnDataColumn64 = MyBase.Columns("DataColumn64")
            Me.columnDataColumn65 = MyBase.Columns("DataColumn65")
            Me.columnDataColumn66 = MyBase.Columns("DataColumn66")
            Me.columnDataColumn67 = MyBase.Columns("DataColumn67")
            Me.columnDataColumn68 = MyBase.Columns("DataColumn68")
            Me.columnDataColumn69 = MyBase.Columns("DataColumn69")
            Me.columnDataColumn70 = MyBase.Columns("DataColumn70")
            Me.columnDataColumn71 = MyBase.Columns("DataColumn71")
            Me.columnDataColumn72 = MyBase.Columns("DataColumn72")
            Me.columnDataColumn73 = MyBase.Columns("DataColumn73")
            Me.columnDataColumn74 = MyBase.Columns("DataColumn74")
            Me.columnDataColumn75 = MyBase.Columns("DataColumn75")
            Me.columnDataColumn76 = MyBase.Columns("DataColumn76")
            Me.columnDataColumn77 = MyBase.Columns("DataColumn77")
            Me.columnDataColumn78 = MyBase.Columns("DataColumn78")
            Me.columnDataColumn79 = MyBase.Columns("DataColumn79")
            Me.columnDataColumn80 = MyBase.Columns("DataColumn80")
            Me.columnDataColumn81 = MyBase.Columns("DataColumn81")
            Me.columnDataColumn82 = MyBase.Columns("DataColumn82")
            Me.columnDataColumn83 = MyBase.Columns("DataColumn83")
            Me.columnDataColumn84 = MyBase.Columns("DataColumn84")
            Me.columnDataColumn85 = MyBase.Columns("DataColumn85")
            Me.columnDataColumn86 = MyBase.Columns("DataColumn86")
            Me.columnDataColumn87 = MyBase.Columns("DataColumn87")
            Me.columnDataColumn88 = MyBase.Columns("DataColumn88")
            Me.columnDataColumn89 = MyBase.Columns("DataColumn89")
            Me.columnDataColumn90 = MyBase.Columns("DataColumn90")
            Me.columnDataColumn91 = MyBase.Columns("DataColumn91")
            Me.columnDataColumn92 = MyBase.Columns("DataColumn92")
            Me.columnDataColumn93 = MyBase.Columns("DataColumn93")
            Me.columnDataColumn94 = MyBase.Columns("DataColumn94")
            Me.columnDataColumn95 = MyBase.Columns("DataColumn95")
            Me.columnDataColumn96 = MyBase.Columns("DataColumn96")
            Me.columnDataColumn97 = MyBase.Columns("DataColumn97")
            Me.columnDataColumn98 = MyBase.Columns("DataColumn98")
            Me.columnDataColumn99 = MyBase.Columns("DataColumn99")
            Me.columnDataColumn100 = MyBase.Columns("DataColumn100")
            Me.columnDataColumn101 = MyBase.Columns("DataColumn101")
            Me.columnDataColumn102 = MyBase.Columns("DataColumn102")
            Me.columnDataColumn103 = MyBase.Columns("DataColumn103")
            Me.columnDataColumn104 = MyBase.Columns("DataColumn104")
            Me.columnDataColumn105 = MyBase.Columns("DataColumn105")
            Me.columnDataColumn106 = MyBase.Columns("DataColumn106")
            Me.columnDataColumn107 = MyBase.Columns("DataColumn107")
            Me.columnDataColumn108 = MyBase.Columns("DataColumn108")
            Me.columnDataColumn109 = MyBase.Columns("DataColumn109")
            Me.columnDataColumn110 = MyBase.Columns("DataColumn110")
            Me.columnDataColumn111 = MyBase.Columns("DataColumn111")
            Me.columnDataColumn112 = MyBase.Columns("DataColumn112")
            Me.columnDataColumn113 = MyBase.Columns("DataColumn113")
            Me.columnDataColumn114 = MyBase.Columns("DataColumn114")
            Me.columnDataColumn115 = MyBase.Columns("DataColumn115")
            Me.columnDataColumn116 = MyBase.Columns("DataColumn116")
            Me.columnDataColumn117 = MyBase.Columns("DataColumn117")
            Me.columnDataColumn118 = MyBase.Columns("DataColumn118")
            Me.columnDataColumn119 = MyBase.Columns("DataColumn119")
            Me.columnDataColumn120 = MyBase.Columns("DataColumn120")
            Me.columnDataColumn121 = MyBase.Columns("DataColumn121")
            Me.columnDataColumn122 = MyBase.Columns("DataColumn122")
            Me.columnDataColumn123 = MyBase.Columns("DataColumn123")
            Me.columnDataColumn124 = MyBase.Columns("DataColumn124")
            Me.columnDataColumn125 = MyBase.Columns("DataColumn125")
            Me.columnDataColumn126 = MyBase.Columns("DataColumn126")
            Me.columnDataColumn127 = MyBase.Columns("DataColumn127")
            Me.columnDataColumn128 = MyBase.Columns("DataColumn128")
            Me.columnDataColumn129 = MyBase.Columns("DataColumn129")
            Me.columnDataColumn130 = MyBase.Columns("DataColumn130")
            Me.columnDataColumn131 = MyBase.Columns("DataColumn131")
            Me.columnDataColumn132 = MyBase.Columns("DataColumn132")
            Me.columnDataColumn133 = MyBase.Columns("DataColumn133")
            Me.columnDataColumn134 = MyBase.Columns("DataColumn134")
            Me.columnDataColumn135 = MyBase.Columns("DataColumn135")
            Me.columnDataColumn136 = MyBase.Columns("DataColumn136")
            Me.columnDataColumn137 = MyBase.Columns("DataColumn137")
            Me.columnDataColumn138 = MyBase.Columns("DataColumn138")
            Me.columnDataColumn139 = MyBase.Columns("DataColumn139")
            Me.columnDataColumn140 = MyBase.Columns("DataColumn140")
            Me.columnDataColumn141 = MyBase.Columns("DataColumn141")
            Me.columnDataColumn142 = MyBase.Columns("DataColumn142")
            Me.columnDataColumn143 = MyBase.Columns("DataColumn143")
            Me.columnDataColumn144 = MyBase.Columns("DataColumn144")
            Me.columnDataColumn145 = MyBase.Columns("DataColumn145")
            Me.columnDataColumn146 = MyBase.Columns("DataColumn146")
            Me.columnDataColumn147 = MyBase.Columns("DataColumn147")
            Me.columnDataColumn148 = MyBase.Columns("DataColumn148")
            Me.columnDataColumn149 = MyBase.Columns("DataColumn149")
            Me.columnDataColumn150 = MyBase.Columns("DataColumn150")
            Me.columntitle_1 = MyBase.Columns("title_1")
            Me.columntitle_2 = MyBase.Columns("title_2")
            Me.columntitle_3 = MyBase.Columns("title_3")
            Me.columnfooter_1 = MyBase.Columns("footer_1")
            Me.columnfooter_2 = MyBase.Columns("footer_2")
        End Sub
        
    End Class
    
End Class
