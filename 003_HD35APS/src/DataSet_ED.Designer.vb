Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet_ED"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet_ED
    Inherits Global.System.Data.DataSet
    
    Private tableDataTable_ED As DataTable_EDDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DataTable_ED")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable_EDDataTable(ds.Tables("DataTable_ED")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable_ED() As DataTable_EDDataTable
        Get
            Return Me.tableDataTable_ED
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet_ED = CType(MyBase.Clone,DataSet_ED)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DataTable_ED")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable_EDDataTable(ds.Tables("DataTable_ED")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDataTable_ED = CType(MyBase.Tables("DataTable_ED"),DataTable_EDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable_ED) Is Nothing) Then
                Me.tableDataTable_ED.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet_ED"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet_ED.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDataTable_ED = New DataTable_EDDataTable()
        MyBase.Tables.Add(Me.tableDataTable_ED)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDataTable_ED() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet_ED = New DataSet_ED()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DataTable_EDDataTable
        Inherits Global.System.Data.TypedTableBase(Of DataTable_EDRow)
        
        Private columnDataColumn1 As Global.System.Data.DataColumn
        
        Private columnDataColumn2 As Global.System.Data.DataColumn
        
        Private columnDataColumn3 As Global.System.Data.DataColumn
        
        Private columnDataColumn4 As Global.System.Data.DataColumn
        
        Private columnDataColumn5 As Global.System.Data.DataColumn
        
        Private columnDataColumn6 As Global.System.Data.DataColumn
        
        Private columnDataColumn7 As Global.System.Data.DataColumn
        
        Private columnDataColumn8 As Global.System.Data.DataColumn
        
        Private columnDataColumn9 As Global.System.Data.DataColumn
        
        Private columnDataColumn10 As Global.System.Data.DataColumn
        
        Private columnDataColumn11 As Global.System.Data.DataColumn
        
        Private columnDataColumn12 As Global.System.Data.DataColumn
        
        Private columnDataColumn13 As Global.System.Data.DataColumn
        
        Private columnDataColumn14 As Global.System.Data.DataColumn
        
        Private columnDataColumn15 As Global.System.Data.DataColumn
        
        Private columnDataColumn16 As Global.System.Data.DataColumn
        
        Private columnDataColumn17 As Global.System.Data.DataColumn
        
        Private columnDataColumn18 As Global.System.Data.DataColumn
        
        Private columnDataColumn19 As Global.System.Data.DataColumn
        
        Private columnDataColumn20 As Global.System.Data.DataColumn
        
        Private columnDataColumn21 As Global.System.Data.DataColumn
        
        Private columnDataColumn22 As Global.System.Data.DataColumn
        
        Private columnDataColumn23 As Global.System.Data.DataColumn
        
        Private columnDataColumn24 As Global.System.Data.DataColumn
        
        Private columnDataColumn25 As Global.System.Data.DataColumn
        
        Private columnDataColumn26 As Global.System.Data.DataColumn
        
        Private columnDataColumn27 As Global.System.Data.DataColumn
        
        Private columnDataColumn28 As Global.System.Data.DataColumn
        
        Private columnDataColumn29 As Global.System.Data.DataColumn
        
        Private columnDataColumn30 As Global.System.Data.DataColumn
        
        Private columnDataColumn31 As Global.System.Data.DataColumn
        
        Private columnDataColumn32 As Global.System.Data.DataColumn
        
        Private columnDataColumn33 As Global.System.Data.DataColumn
        
        Private columnDataColumn34 As Global.System.Data.DataColumn
        
        Private columnDataColumn35 As Global.System.Data.DataColumn
        
        Private columnDataColumn36 As Global.System.Data.DataColumn
        
        Private columnDataColumn37 As Global.System.Data.DataColumn
        
        Private columnDataColumn38 As Global.System.Data.DataColumn
        
        Private columnDataColumn39 As Global.System.Data.DataColumn
        
        Private columnDataColumn40 As Global.System.Data.DataColumn
        
        Private columnDataColumn41 As Global.System.Data.DataColumn
        
        Private columnDataColumn42 As Global.System.Data.DataColumn
        
        Private columnDataColumn43 As Global.System.Data.DataColumn
        
        Private columnDataColumn44 As Global.System.Data.DataColumn
        
        Private columnDataColumn45 As Global.System.Data.DataColumn
        
        Private columnDataColumn46 As Global.System.Data.DataColumn
        
        Private columnDataColumn47 As Global.System.Data.DataColumn
        
        Private columnDataColumn48 As Global.System.Data.DataColumn
        
        Private columnDataColumn49 As Global.System.Data.DataColumn
        
        Private columntitle_1 As Global.System.Data.DataColumn
        
        Private columntitle_2 As Global.System.Data.DataColumn
        
        Private columnfooter_1 As Global.System.Data.DataColumn
        
        Private columnfooter_2 As Global.System.Data.DataColumn
        
        Private columnDataColumn50 As Global.System.Data.DataColumn
        
        Private columntitle_3 As Global.System.Data.DataColumn
        
        Private columnDataColumn51 As Global.System.Data.DataColumn
        
        Private columnDataColumn52 As Global.System.Data.DataColumn
        
        Private columnDataColumn53 As Global.System.Data.DataColumn
        
        Private columnDataColumn54 As Global.System.Data.DataColumn
        
        Private columnDataColumn55 As Global.System.Data.DataColumn
        
        Private columnDataColumn56 As Global.System.Data.DataColumn
        
        Private columnDataColumn57 As Global.System.Data.DataColumn
        
        Private columnDataColumn58 As Global.System.Data.DataColumn
        
        Private columnDataColumn59 As Global.System.Data.DataColumn
        
        Private columnDataColumn60 As Global.System.Data.DataColumn
        
        Private columnDataColumn61 As Global.System.Data.DataColumn
        
        Private columnDataColumn62 As Global.System.Data.DataColumn
        
        Private columnDataColumn63 As Global.System.Data.DataColumn
        
        Private columnDataColumn64 As Global.System.Data.DataColumn
        
        Private columnDataColumn65 As Global.System.Data.DataColumn
        
        Private columnDataColumn66 As Global.System.Data.DataColumn
        
        Private columnDataColumn67 As Global.System.Data.DataColumn
        
        Private columnDataColumn68 As Global.System.Data.DataColumn
        
        Private columnDataColumn69 As Global.System.Data.DataColumn
        
        Private columnDataColumn70 As Global.System.Data.DataColumn
        
        Private columnDataColumn71 As Global.System.Data.DataColumn
        
        Private columnDataColumn72 As Global.System.Data.DataColumn
        
        Private columnDataColumn73 As Global.System.Data.DataColumn
        
        Private columnDataColumn74 As Global.System.Data.DataColumn
        
        Private columnDataColumn75 As Global.System.Data.DataColumn
        
        Private columnDataColumn76 As Global.System.Data.DataColumn
        
        Private columnDataColumn77 As Global.System.Data.DataColumn
        
        Private columnDataColumn78 As Global.System.Data.DataColumn
        
        Private columnDataColumn79 As Global.System.Data.DataColumn
        
        Private columnDataColumn80 As Global.System.Data.DataColumn
        
        Private columnDataColumn81 As Global.System.Data.DataColumn
        
        Private columnDataColumn82 As Global.System.Data.DataColumn
        
        Private columnDataColumn83 As Global.System.Data.DataColumn
        
        Private columnDataColumn84 As Global.System.Data.DataColumn
        
        Private columnDataColumn85 As Global.System.Data.DataColumn
        
        Private columnDataColumn86 As Global.System.Data.DataColumn
        
        Private columnDataColumn87 As Global.System.Data.DataColumn
        
        Private columnDataColumn88 As Global.System.Data.DataColumn
        
        Private columnDataColumn89 As Global.System.Data.DataColumn
        
        Private columnDataColumn90 As Global.System.Data.DataColumn
        
        Private columnDataColumn91 As Global.System.Data.DataColumn
        
        Private columnDataColumn92 As Global.System.Data.DataColumn
        
        Private columnDataColumn93 As Global.System.Data.DataColumn
        
        Private columnDataColumn94 As Global.System.Data.DataColumn
        
        Private columnDataColumn95 As Global.System.Data.DataColumn
        
        Private columnDataColumn96 As Global.System.Data.DataColumn
        
        Private columnDataColumn97 As Global.System.Data.DataColumn
        
        Private columnDataColumn98 As Global.System.Data.DataColumn
        
        Private columnDataColumn99 As Global.System.Data.DataColumn
        
        Private columnDataColumn100 As Global.System.Data.DataColumn
        
        Private columnDataColumn101 As Global.System.Data.DataColumn
        
        Private columnDataColumn102 As Global.System.Data.DataColumn
        
        Private columnDataColumn103 As Global.System.Data.DataColumn
        
        Private columnDataColumn104 As Global.System.Data.DataColumn
        
        Private columnDataColumn105 As Global.System.Data.DataColumn
        
        Private columnDataColumn106 As Global.System.Data.DataColumn
        
        Private columnDataColumn107 As Global.System.Data.DataColumn
        
        Private columnDataColumn108 As Global.System.Data.DataColumn
        
        Private columnDataColumn109 As Global.System.Data.DataColumn
        
        Private columnDataColumn110 As Global.System.Data.DataColumn
        
        Private columnDataColumn111 As Global.System.Data.DataColumn
        
        Private columnDataColumn112 As Global.System.Data.DataColumn
        
        Private columnDataColumn113 As Global.System.Data.DataColumn
        
        Private columnDataColumn114 As Global.System.Data.DataColumn
        
        Private columnDataColumn115 As Global.System.Data.DataColumn
        
        Private columnDataColumn116 As Global.System.Data.DataColumn
        
        Private columnDataColumn117 As Global.System.Data.DataColumn
        
        Private columnDataColumn118 As Global.System.Data.DataColumn
        
        Private columnDataColumn119 As Global.System.Data.DataColumn
        
        Private columnDataColumn120 As Global.System.Data.DataColumn
        
        Private columnDataColumn121 As Global.System.Data.DataColumn
        
        Private columnDataColumn122 As Global.System.Data.DataColumn
        
        Private columnDataColumn123 As Global.System.Data.DataColumn
        
        Private columnDataColumn124 As Global.System.Data.DataColumn
        
        Private columnDataColumn125 As Global.System.Data.DataColumn
        
        Private columnDataColumn126 As Global.System.Data.DataColumn
        
        Private columnDataColumn127 As Global.System.Data.DataColumn
        
        Private columnDataColumn128 As Global.System.Data.DataColumn
        
        Private columnDataColumn129 As Global.System.Data.DataColumn
        
        Private columnDataColumn130 As Global.System.Data.DataColumn
        
        Private columnDataColumn131 As Global.System.Data.DataColumn
        
        Private columnDataColumn132 As Global.System.Data.DataColumn
        
        Private columnDataColumn133 As Global.System.Data.DataColumn
        
        Private columnDataColumn134 As Global.System.Data.DataColumn
        
        Private columnDataColumn135 As Global.System.Data.DataColumn
        
        Private columnDataColumn136 As Global.System.Data.DataColumn
        
        Private columnDataColumn137 As Global.System.Data.DataColumn
        
        Private columnDataColumn138 As Global.System.Data.DataColumn
        
        Private columnDataColumn139 As Global.System.Data.DataColumn
        
        Private columnDataColumn140 As Global.System.Data.DataColumn
        
        Private columnDataColumn141 As Global.System.Data.DataColumn
        
        Private columnDataColumn142 As Global.System.Data.DataColumn
        
        Private columnDataColumn143 As Global.System.Data.DataColumn
        
        Private columnDataColumn144 As Global.System.Data.DataColumn
        
        Private columnDataColumn145 As Global.System.Data.DataColumn
        
        Private columnDataColumn146 As Global.System.Data.DataColumn
        
        Private columnDataColumn147 As Global.System.Data.DataColumn
        
        Private columnDataColumn148 As Global.System.Data.DataColumn
        
        Private columnDataColumn149 As Global.System.Data.DataColumn
        
        Private columnDataColumn150 As Global.System.Data.DataColumn
        
        Private columnDataColumn151 As Global.System.Data.DataColumn
        
        Private columnDataColumn152 As Global.System.Data.DataColumn
        
        Private columnDataColumn153 As Global.System.Data.DataColumn
        
        Private columnDataColumn154 As Global.System.Data.DataColumn
        
        Private columnDataColumn155 As Global.System.Data.DataColumn
        
        Private columnDataColumn156 As Global.System.Data.DataColumn
        
        Private columnDataColumn157 As Global.System.Data.DataColumn
        
        Private columnDataColumn158 As Global.System.Data.DataColumn
        
        Private columnDataColumn159 As Global.System.Data.DataColumn
        
        Private columnDataColumn160 As Global.System.Data.DataColumn
        
        Private columnDataColumn161 As Global.System.Data.DataColumn
        
        Private columnDataColumn162 As Global.System.Data.DataColumn
        
        Private columnDataColumn163 As Global.System.Data.DataColumn
        
        Private columnDataColumn164 As Global.System.Data.DataColumn
        
        Private columnDataColumn165 As Global.System.Data.DataColumn
        
        Private columnDataColumn166 As Global.System.Data.DataColumn
        
        Private columnDataColumn167 As Global.System.Data.DataColumn
        
        Private columnDataColumn168 As Global.System.Data.DataColumn
        
        Private columnDataColumn169 As Global.System.Data.DataColumn
        
        Private columnDataColumn170 As Global.System.Data.DataColumn
        
        Private columnDataColumn171 As Global.System.Data.DataColumn
        
        Private columnDataColumn172 As Global.System.Data.DataColumn
        
        Private columnDataColumn173 As Global.System.Data.DataColumn
        
        Private columnDataColumn174 As Global.System.Data.DataColumn
        
        Private columnDataColumn175 As Global.System.Data.DataColumn
        
        Private columnDataColumn176 As Global.System.Data.DataColumn
        
        Private columnDataColumn177 As Global.System.Data.DataColumn
        
        Private columnDataColumn178 As Global.System.Data.DataColumn
        
        Private columnDataColumn179 As Global.System.Data.DataColumn
        
        Private columnDataColumn180 As Global.System.Data.DataColumn
        
        Private columnDataColumn181 As Global.System.Data.DataColumn
        
        Private columnDataColumn182 As Global.System.Data.DataColumn
        
        Private columnDataColumn183 As Global.System.Data.DataColumn
        
        Private columnDataColumn184 As Global.System.Data.DataColumn
        
        Private columnDataColumn185 As Global.System.Data.DataColumn
        
        Private columnDataColumn186 As Global.System.Data.DataColumn
        
        Private columnDataColumn187 As Global.System.Data.DataColumn
        
        Private columnDataColumn188 As Global.System.Data.DataColumn
        
        Private columnDataColumn189 As Global.System.Data.DataColumn
        
        Private columnDataColumn190 As Global.System.Data.DataColumn
        
        Private columnDataColumn191 As Global.System.Data.DataColumn
        
        Private columnDataColumn192 As Global.System.Data.DataColumn
        
        Private columnDataColumn193 As Global.System.Data.DataColumn
        
        Private columnDataColumn194 As Global.System.Data.DataColumn
        
        Private columnDataColumn195 As Global.System.Data.DataColumn
        
        Private columnDataColumn196 As Global.System.Data.DataColumn
        
        Private columnDataColumn197 As Global.System.Data.DataColumn
        
        Private columnDataColumn198 As Global.System.Data.DataColumn
        
        Private columnDataColumn199 As Global.System.Data.DataColumn
        
        Private columnDataColumn200 As Global.System.Data.DataColumn
        
        Private columnDataColumn201 As Global.System.Data.DataColumn
        
        Private columnDataColumn202 As Global.System.Data.DataColumn
        
        Private columnDataColumn203 As Global.System.Data.DataColumn
        
        Private columnDataColumn204 As Global.System.Data.DataColumn
        
        Private columnDataColumn205 As Global.System.Data.DataColumn
        
        Private columnDataColumn206 As Global.System.Data.DataColumn
        
        Private columnDataColumn207 As Global.System.Data.DataColumn
        
        Private columnDataColumn208 As Global.System.Data.DataColumn
        
        Private columnDataColumn209 As Global.System.Data.DataColumn
        
        Private columnDataColumn210 As Global.System.Data.DataColumn
        
        Private columnDataColumn211 As Global.System.Data.DataColumn
        
        Private columnDataColumn212 As Global.System.Data.DataColumn
        
        Private columnDataColumn213 As Global.System.Data.DataColumn
        
        Private columnDataColumn214 As Global.System.Data.DataColumn
        
        Private columnDataColumn215 As Global.System.Data.DataColumn
        
        Private columnDataColumn216 As Global.System.Data.DataColumn
        
        Private columnDataColumn217 As Global.System.Data.DataColumn
        
        Private columnDataColumn218 As Global.System.Data.DataColumn
        
        Private columnDataColumn219 As Global.System.Data.DataColumn
        
        Private columnDataColumn220 As Global.System.Data.DataColumn
        
        Private columnDataColumn221 As Global.System.Data.DataColumn
        
        Private columnDataColumn222 As Global.System.Data.DataColumn
        
        Private columnDataColumn223 As Global.System.Data.DataColumn
        
        Private columnDataColumn224 As Global.System.Data.DataColumn
        
        Private columnDataColumn225 As Global.System.Data.DataColumn
        
        Private columnDataColumn226 As Global.System.Data.DataColumn
        
        Private columnDataColumn227 As Global.System.Data.DataColumn
        
        Private columnDataColumn228 As Global.System.Data.DataColumn
        
        Private columnDataColumn229 As Global.System.Data.DataColumn
        
        Private columnDataColumn230 As Global.System.Data.DataColumn
        
        Private columnDataColumn231 As Global.System.Data.DataColumn
        
        Private columnDataColumn232 As Global.System.Data.DataColumn
        
        Private columnDataColumn233 As Global.System.Data.DataColumn
        
        Private columnDataColumn234 As Global.System.Data.DataColumn
        
        Private columnDataColumn235 As Global.System.Data.DataColumn
        
        Private columnDataColumn236 As Global.System.Data.DataColumn
        
        Private columnDataColumn237 As Global.System.Data.DataColumn
        
        Private columnDataColumn238 As Global.System.Data.DataColumn
        
        Private columnDataColumn239 As Global.System.Data.DataColumn
        
        Private columnDataColumn240 As Global.System.Data.DataColumn
        
        Private columnDataColumn241 As Global.System.Data.DataColumn
        
        Private columnDataColumn242 As Global.System.Data.DataColumn
        
        Private columnDataColumn243 As Global.System.Data.DataColumn
        
        Private columnDataColumn244 As Global.System.Data.DataColumn
        
        Private columnDataColumn245 As Global.System.Data.DataColumn
        
        Private columnDataColumn246 As Global.System.Data.DataColumn
        
        Private columnDataColumn247 As Global.System.Data.DataColumn
        
        Private columnDataColumn248 As Global.System.Data.DataColumn
        
        Private columnDataColumn249 As Global.System.Data.DataColumn
        
        Private columnDataColumn250 As Global.System.Data.DataColumn
        
        Private columnDataColumn251 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable_ED"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn9
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DataTable_EDRowChanging As DataTable_EDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DataTable_EDRowChanged As DataTable_EDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DataTable_EDRowDeleting As DataTable_EDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DataTable_EDRowDeleted As DataTable_EDRowChangeEventHandler
        
    End Class
    
End Class
