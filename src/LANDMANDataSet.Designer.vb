Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LANDMANDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class LANDMANDataSet
    Inherits Global.System.Data.DataSet
    
    Private tabletdictionary As tdictionaryDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            If (Not (ds.Tables("tdictionary")) Is Nothing) Then
                MyBase.Tables.Add(New tdictionaryDataTable(ds.Tables("tdictionary")))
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tdictionary() As tdictionaryDataTable
        Get
            Return Me.tabletdictionary
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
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
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As LANDMANDataSet = CType(MyBase.Clone,LANDMANDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tdictionary")) Is Nothing) Then
                MyBase.Tables.Add(New tdictionaryDataTable(ds.Tables("tdictionary")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletdictionary = CType(MyBase.Tables("tdictionary"),tdictionaryDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletdictionary) Is Nothing) Then
                Me.tabletdictionary.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "LANDMANDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/LANDMANDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletdictionary = New tdictionaryDataTable()
        MyBase.Tables.Add(Me.tabletdictionary)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetdictionary() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As LANDMANDataSet = New LANDMANDataSet()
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
    
    Public Delegate Sub tdictionaryRowChangeEventHandler(ByVal sender As Object, ByVal e As tdictionaryRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tdictionaryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columngerman As Global.System.Data.DataColumn
        
        Private columnenglish As Global.System.Data.DataColumn
        
        Private columnlang1 As Global.System.Data.DataColumn
        
        Private columnlang2 As Global.System.Data.DataColumn
        
        Private columnlang3 As Global.System.Data.DataColumn
        
        Private columnlang4 As Global.System.Data.DataColumn
        
        Private columnlang5 As Global.System.Data.DataColumn
        
        Private columnlang6 As Global.System.Data.DataColumn
        
        Private columnlang7 As Global.System.Data.DataColumn
        
        Private columnlang8 As Global.System.Data.DataColumn
        
        Private columnlang9 As Global.System.Data.DataColumn
        
        Private columnlang10 As Global.System.Data.DataColumn
        
        Private columnlang11 As Global.System.Data.DataColumn
        
        Private columnlang12 As Global.System.Data.DataColumn
        
        Private columnlang13 As Global.System.Data.DataColumn
        
        Private columnlang14 As Global.System.Data.DataColumn
        
        Private columnlang15 As Global.System.Data.DataColumn
        
        Private columnlang16 As Global.System.Data.DataColumn
        
        Private columnlang17 As Global.System.Data.DataColumn
        
        Private columnlang18 As Global.System.Data.DataColumn
        
        Private columnlang19 As Global.System.Data.DataColumn
        
        Private columnlang20 As Global.System.Data.DataColumn
        
        Private columnlang21 As Global.System.Data.DataColumn
        
        Private columnlang22 As Global.System.Data.DataColumn
        
        Private columnlang23 As Global.System.Data.DataColumn
        
        Private columnlang24 As Global.System.Data.DataColumn
        
        Private columnlang25 As Global.System.Data.DataColumn
        
        Private columnlang26 As Global.System.Data.DataColumn
        
        Private columnlang27 As Global.System.Data.DataColumn
        
        Private columnlang28 As Global.System.Data.DataColumn
        
        Private columnlang29 As Global.System.Data.DataColumn
        
        Private columnlang30 As Global.System.Data.DataColumn
        
        Private columnlang31 As Global.System.Data.DataColumn
        
        Private columnlang32 As Global.System.Data.DataColumn
        
        Private columnlang33 As Global.System.Data.DataColumn
        
        Private columnlang34 As Global.System.Data.DataColumn
        
        Private columnlang35 As Global.System.Data.DataColumn
        
        Private columnlang36 As Global.System.Data.DataColumn
        
        Private columnlang37 As Global.System.Data.DataColumn
        
        Private columnlang38 As Global.System.Data.DataColumn
        
        Private columnlang39 As Global.System.Data.DataColumn
        
        Private columnlang40 As Global.System.Data.DataColumn
        
        Private columnlang41 As Global.System.Data.DataColumn
        
        Private columnlang42 As Global.System.Data.DataColumn
        
        Private columnlang43 As Global.System.Data.DataColumn
        
        Private columnlang44 As Global.System.Data.DataColumn
        
        Private columnlang45 As Global.System.Data.DataColumn
        
        Private columnlang46 As Global.System.Data.DataColumn
        
        Private columnlang47 As Global.System.Data.DataColumn
        
        Private columnlang48 As Global.System.Data.DataColumn
        
        Private columnlang49 As Global.System.Data.DataColumn
        
        Private columnlang50 As Global.System.Data.DataColumn
        
        Private columnrange As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tdictionary"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property germanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngerman
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property englishColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenglish
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang37
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang38
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang39
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang40
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang44
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang45
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang46Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang46
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang47
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang48
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang49
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lang50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnlang50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrange
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tdictionaryRow
            Get
                Return CType(Me.Rows(index),tdictionaryRow)
            End Get
        End Property
        
        Public Event tdictionaryRowChanging As tdictionaryRowChangeEventHandler
        
        Public Event tdictionaryRowChanged As tdictionaryRowChangeEventHandler
        
        Public Event tdictionaryRowDeleting As tdictionaryRowChangeEventHandler
        
        Public Event tdictionaryRowDeleted As tdictionaryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtdictionaryRow(ByVal row As tdictionaryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtdictionaryRow(ByVal german As String, ByVal english As String, ByVal lang1 As String, ByVal lang2 As String, ByVal lang3 As String, ByVal lang4 As String, ByVal lang5 As String, ByVal lang6 As String, ByVal lang7 As String, ByVal lang8 As String, ByVal lang9 As String, ByVal lang10 As String, ByVal lang11 As String, ByVal lang12 As String, ByVal lang13 As String, ByVal lang14 As String, ByVal lang15 As String, ByVal lang16 As String, ByVal lang17 As String, ByVal lang18 As String, ByVal lang19 As String, ByVal lang20 As String, ByVal lang21 As String, ByVal lang22 As String, ByVal lang23 As String, ByVal lang24 As String, ByVal lang25 As String, ByVal lang26 As String, ByVal lang27 As String, ByVal lang28 As String, ByVal lang29 As String, ByVal lang30 As String, ByVal lang31 As String, ByVal lang32 As String, ByVal lang33 As String, ByVal lang34 As String, ByVal lang35 As String, ByVal lang36 As String, ByVal lang37 As String, ByVal lang38 As String, ByVal lang39 As String, ByVal lang40 As String, ByVal lang41 As String, ByVal lang42 As String, ByVal lang43 As String, ByVal lang44 As String, ByVal lang45 As String, ByVal lang46 As String, ByVal lang47 As String, ByVal lang48 As String, ByVal lang49 As String, ByVal lang50 As String, ByVal range As String) As tdictionaryRow
            Dim rowtdictionaryRow As tdictionaryRow = CType(Me.NewRow,tdictionaryRow)
            Dim columnValuesArray() As Object = New Object() {german, english, lang1, lang2, lang3, lang4, lang5, lang6, lang7, lang8, lang9, lang10, lang11, lang12, lang13, lang14, lang15, lang16, lang17, lang18, lang19, lang20, lang21, lang22, lang23, lang24, lang25, lang26, lang27, lang28, lang29, lang30, lang31, lang32, lang33, lang34, lang35, lang36, lang37, lang38, lang39, lang40, lang41, lang42, lang43, lang44, lang45, lang46, lang47, lang48, lang49, lang50, range}
            rowtdictionaryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtdictionaryRow)
            Return rowtdictionaryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tdictionaryDataTable = CType(MyBase.Clone,tdictionaryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tdictionaryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columngerman = MyBase.Columns("german")
            Me.columnenglish = MyBase.Columns("english")
            Me.columnlang1 = MyBase.Columns("lang1")
            Me.columnlang2 = MyBase.Columns("lang2")
            Me.columnlang3 = MyBase.Columns("lang3")
            Me.columnlang4 = MyBase.Columns("lang4")
            Me.columnlang5 = MyBase.Columns("lang5")
            Me.columnlang6 = MyBase.Columns("lang6")
            Me.columnlang7 = MyBase.Columns("lang7")
            Me.columnlang8 = MyBase.Columns("lang8")
            Me.columnlang9 = MyBase.Columns("lang9")
            Me.columnlang10 = MyBase.Columns("lang10")
            Me.columnlang11 = MyBase.Columns("lang11")
            Me.columnlang12 = MyBase.Columns("lang12")
            Me.columnlang13 = MyBase.Columns("lang13")
            Me.columnlang14 = MyBase.Columns("lang14")
            Me.columnlang15 = MyBase.Columns("lang15")
            Me.columnlang16 = MyBase.Columns("lang16")
            Me.columnlang17 = MyBase.Columns("lang17")
            Me.columnlang18 = MyBase.Columns("lang18")
            Me.columnlang19 = MyBase.Columns("lang19")
            Me.columnlang20 = MyBase.Columns("lang20")
            Me.columnlang21 = MyBase.Columns("lang21")
            Me.columnlang22 = MyBase.Columns("lang22")
            Me.columnlang23 = MyBase.Columns("lang23")
            Me.columnlang24 = MyBase.Columns("lang24")
            Me.columnlang25 = MyBase.Columns("lang25")
            Me.columnlang26 = MyBase.Columns("lang26")
            Me.columnlang27 = MyBase.Columns("lang27")
            Me.columnlang28 = MyBase.Columns("lang28")
            Me.columnlang29 = MyBase.Columns("lang29")
            Me.columnlang30 = MyBase.Columns("lang30")
            Me.columnlang31 = MyBase.Columns("lang31")
            Me.columnlang32 = MyBase.Columns("lang32")
            Me.columnlang33 = MyBase.Columns("lang33")
            Me.columnlang34 = MyBase.Columns("lang34")
            Me.columnlang35 = MyBase.Columns("lang35")
            Me.columnlang36 = MyBase.Columns("lang36")
            Me.columnlang37 = MyBase.Columns("lang37")
            Me.columnlang38 = MyBase.Columns("lang38")
            Me.columnlang39 = MyBase.Columns("lang39")
            Me.columnlang40 = MyBase.Columns("lang40")
            Me.columnlang41 = MyBase.Columns("lang41")
            Me.columnlang42 = MyBase.Columns("lang42")
            Me.columnlang43 = MyBase.Columns("lang43")
            Me.columnlang44 = MyBase.Columns("lang44")
            Me.columnlang45 = MyBase.Columns("lang45")
            Me.columnlang46 = MyBase.Columns("lang46")
            Me.columnlang47 = MyBase.Columns("lang47")
            Me.columnlang48 = MyBase.Columns("lang48")
            Me.columnlang49 = MyBase.Columns("lang49")
            Me.columnlang50 = MyBase.Columns("lang50")
            Me.columnrange = MyBase.Columns("range")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columngerman = New Global.System.Data.DataColumn("german", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngerman)
            Me.columnenglish = New Global.System.Data.DataColumn("english", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnenglish)
            Me.columnlang1 = New Global.System.Data.DataColumn("lang1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang1)
            Me.columnlang2 = New Global.System.Data.DataColumn("lang2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang2)
            Me.columnlang3 = New Global.System.Data.DataColumn("lang3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang3)
            Me.columnlang4 = New Global.System.Data.DataColumn("lang4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang4)
            Me.columnlang5 = New Global.System.Data.DataColumn("lang5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang5)
            Me.columnlang6 = New Global.System.Data.DataColumn("lang6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang6)
            Me.columnlang7 = New Global.System.Data.DataColumn("lang7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang7)
            Me.columnlang8 = New Global.System.Data.DataColumn("lang8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang8)
            Me.columnlang9 = New Global.System.Data.DataColumn("lang9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang9)
            Me.columnlang10 = New Global.System.Data.DataColumn("lang10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang10)
            Me.columnlang11 = New Global.System.Data.DataColumn("lang11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang11)
            Me.columnlang12 = New Global.System.Data.DataColumn("lang12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang12)
            Me.columnlang13 = New Global.System.Data.DataColumn("lang13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang13)
            Me.columnlang14 = New Global.System.Data.DataColumn("lang14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang14)
            Me.columnlang15 = New Global.System.Data.DataColumn("lang15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang15)
            Me.columnlang16 = New Global.System.Data.DataColumn("lang16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang16)
            Me.columnlang17 = New Global.System.Data.DataColumn("lang17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang17)
            Me.columnlang18 = New Global.System.Data.DataColumn("lang18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang18)
            Me.columnlang19 = New Global.System.Data.DataColumn("lang19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang19)
            Me.columnlang20 = New Global.System.Data.DataColumn("lang20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang20)
            Me.columnlang21 = New Global.System.Data.DataColumn("lang21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang21)
            Me.columnlang22 = New Global.System.Data.DataColumn("lang22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang22)
            Me.columnlang23 = New Global.System.Data.DataColumn("lang23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang23)
            Me.columnlang24 = New Global.System.Data.DataColumn("lang24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang24)
            Me.columnlang25 = New Global.System.Data.DataColumn("lang25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang25)
            Me.columnlang26 = New Global.System.Data.DataColumn("lang26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang26)
            Me.columnlang27 = New Global.System.Data.DataColumn("lang27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang27)
            Me.columnlang28 = New Global.System.Data.DataColumn("lang28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang28)
            Me.columnlang29 = New Global.System.Data.DataColumn("lang29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang29)
            Me.columnlang30 = New Global.System.Data.DataColumn("lang30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang30)
            Me.columnlang31 = New Global.System.Data.DataColumn("lang31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang31)
            Me.columnlang32 = New Global.System.Data.DataColumn("lang32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang32)
            Me.columnlang33 = New Global.System.Data.DataColumn("lang33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang33)
            Me.columnlang34 = New Global.System.Data.DataColumn("lang34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang34)
            Me.columnlang35 = New Global.System.Data.DataColumn("lang35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang35)
            Me.columnlang36 = New Global.System.Data.DataColumn("lang36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang36)
            Me.columnlang37 = New Global.System.Data.DataColumn("lang37", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang37)
            Me.columnlang38 = New Global.System.Data.DataColumn("lang38", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang38)
            Me.columnlang39 = New Global.System.Data.DataColumn("lang39", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang39)
            Me.columnlang40 = New Global.System.Data.DataColumn("lang40", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang40)
            Me.columnlang41 = New Global.System.Data.DataColumn("lang41", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang41)
            Me.columnlang42 = New Global.System.Data.DataColumn("lang42", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang42)
            Me.columnlang43 = New Global.System.Data.DataColumn("lang43", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang43)
            Me.columnlang44 = New Global.System.Data.DataColumn("lang44", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang44)
            Me.columnlang45 = New Global.System.Data.DataColumn("lang45", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang45)
            Me.columnlang46 = New Global.System.Data.DataColumn("lang46", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang46)
            Me.columnlang47 = New Global.System.Data.DataColumn("lang47", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang47)
            Me.columnlang48 = New Global.System.Data.DataColumn("lang48", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang48)
            Me.columnlang49 = New Global.System.Data.DataColumn("lang49", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang49)
            Me.columnlang50 = New Global.System.Data.DataColumn("lang50", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlang50)
            Me.columnrange = New Global.System.Data.DataColumn("range", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrange)
            Me.columngerman.MaxLength = 2147483647
            Me.columnenglish.MaxLength = 2147483647
            Me.columnlang1.MaxLength = 2147483647
            Me.columnlang2.MaxLength = 2147483647
            Me.columnlang3.MaxLength = 2147483647
            Me.columnlang4.MaxLength = 2147483647
            Me.columnlang5.MaxLength = 2147483647
            Me.columnlang6.MaxLength = 2147483647
            Me.columnlang7.MaxLength = 2147483647
            Me.columnlang8.MaxLength = 2147483647
            Me.columnlang9.MaxLength = 2147483647
            Me.columnlang10.MaxLength = 2147483647
            Me.columnlang11.MaxLength = 2147483647
            Me.columnlang12.MaxLength = 2147483647
            Me.columnlang13.MaxLength = 2147483647
            Me.columnlang14.MaxLength = 2147483647
            Me.columnlang15.MaxLength = 2147483647
            Me.columnlang16.MaxLength = 2147483647
            Me.columnlang17.MaxLength = 2147483647
            Me.columnlang18.MaxLength = 2147483647
            Me.columnlang19.MaxLength = 2147483647
            Me.columnlang20.MaxLength = 2147483647
            Me.columnlang21.MaxLength = 2147483647
            Me.columnlang22.MaxLength = 2147483647
            Me.columnlang23.MaxLength = 2147483647
            Me.columnlang24.MaxLength = 2147483647
            Me.columnlang25.MaxLength = 2147483647
            Me.columnlang26.MaxLength = 2147483647
            Me.columnlang27.MaxLength = 2147483647
            Me.columnlang28.MaxLength = 2147483647
            Me.columnlang29.MaxLength = 2147483647
            Me.columnlang30.MaxLength = 2147483647
            Me.columnlang31.MaxLength = 2147483647
            Me.columnlang32.MaxLength = 2147483647
            Me.columnlang33.MaxLength = 2147483647
            Me.columnlang34.MaxLength = 2147483647
            Me.columnlang35.MaxLength = 2147483647
            Me.columnlang36.MaxLength = 2147483647
            Me.columnlang37.MaxLength = 2147483647
            Me.columnlang38.MaxLength = 2147483647
            Me.columnlang39.MaxLength = 2147483647
            Me.columnlang40.MaxLength = 2147483647
            Me.columnlang41.MaxLength = 2147483647
            Me.columnlang42.MaxLength = 2147483647
            Me.columnlang43.MaxLength = 2147483647
            Me.columnlang44.MaxLength = 2147483647
            Me.columnlang45.MaxLength = 2147483647
            Me.columnlang46.MaxLength = 2147483647
            Me.columnlang47.MaxLength = 2147483647
            Me.columnlang48.MaxLength = 2147483647
            Me.columnlang49.MaxLength = 2147483647
            Me.columnlang50.MaxLength = 2147483647
            Me.columnrange.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtdictionaryRow() As tdictionaryRow
            Return CType(Me.NewRow,tdictionaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tdictionaryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tdictionaryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tdictionaryRowChanged(Me, New tdictionaryRowChangeEvent(CType(e.Row,tdictionaryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tdictionaryRowChanging(Me, New tdictionaryRowChangeEvent(CType(e.Row,tdictionaryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tdictionaryRowDeleted(Me, New tdictionaryRowChangeEvent(CType(e.Row,tdictionaryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tdictionaryRowDeleting(Me, New tdictionaryRowChangeEvent(CType(e.Row,tdictionaryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetdictionaryRow(ByVal row As tdictionaryRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LANDMANDataSet = New LANDMANDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tdictionaryDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tdictionaryRow
        Inherits Global.System.Data.DataRow
        
        Private tabletdictionary As tdictionaryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletdictionary = CType(Me.Table,tdictionaryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property german() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.germanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte german in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.germanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property english() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.englishColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte english in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.englishColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang1 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang2 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang3 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang4 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang5 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang6 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang7 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang8 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang9 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang10 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang11() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang11 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang12() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang12 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang13() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang13 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang14() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang14 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang15() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang15 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang16() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang16 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang17() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang17 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang18() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang18 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang19() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang19 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang20() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang20 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang21() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang21 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang22() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang22 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang23() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang23 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang24() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang24 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang25() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang25 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang26() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang26 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang27() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang27 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang28() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang28 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang29() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang29 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang30() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang30 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang31() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang31 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang32() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang32 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang33() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang33 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang34() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang34 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang35() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang35 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang36() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang36 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang37() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang37 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang38() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang38 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang39() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang39 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang40() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang40 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang41() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang41 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang42() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang42 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang43() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang43 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang44() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang44 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang45() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang45 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang46() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang46 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang47() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang47 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang48() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang48 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang49() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang49 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lang50() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.lang50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte lang50 in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.lang50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property range() As String
            Get
                Try 
                    Return CType(Me(Me.tabletdictionary.rangeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte range in Tabelle tdictionary ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletdictionary.rangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgermanNull() As Boolean
            Return Me.IsNull(Me.tabletdictionary.germanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgermanNull()
            Me(Me.tabletdictionary.germanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsenglishNull() As Boolean
            Return Me.IsNull(Me.tabletdictionary.englishColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetenglishNull()
            Me(Me.tabletdictionary.englishColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang1Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang1Null()
            Me(Me.tabletdictionary.lang1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang2Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang2Null()
            Me(Me.tabletdictionary.lang2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang3Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang3Null()
            Me(Me.tabletdictionary.lang3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang4Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang4Null()
            Me(Me.tabletdictionary.lang4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang5Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang5Null()
            Me(Me.tabletdictionary.lang5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang6Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang6Null()
            Me(Me.tabletdictionary.lang6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang7Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang7Null()
            Me(Me.tabletdictionary.lang7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang8Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang8Null()
            Me(Me.tabletdictionary.lang8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang9Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang9Null()
            Me(Me.tabletdictionary.lang9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang10Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang10Null()
            Me(Me.tabletdictionary.lang10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang11Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang11Null()
            Me(Me.tabletdictionary.lang11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang12Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang12Null()
            Me(Me.tabletdictionary.lang12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang13Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang13Null()
            Me(Me.tabletdictionary.lang13Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang14Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang14Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang14Null()
            Me(Me.tabletdictionary.lang14Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang15Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang15Null()
            Me(Me.tabletdictionary.lang15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang16Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang16Null()
            Me(Me.tabletdictionary.lang16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang17Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang17Null()
            Me(Me.tabletdictionary.lang17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang18Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang18Null()
            Me(Me.tabletdictionary.lang18Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang19Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang19Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang19Null()
            Me(Me.tabletdictionary.lang19Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang20Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang20Null()
            Me(Me.tabletdictionary.lang20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang21Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang21Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang21Null()
            Me(Me.tabletdictionary.lang21Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang22Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang22Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang22Null()
            Me(Me.tabletdictionary.lang22Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang23Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang23Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang23Null()
            Me(Me.tabletdictionary.lang23Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang24Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang24Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang24Null()
            Me(Me.tabletdictionary.lang24Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang25Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang25Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang25Null()
            Me(Me.tabletdictionary.lang25Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang26Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang26Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang26Null()
            Me(Me.tabletdictionary.lang26Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang27Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang27Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang27Null()
            Me(Me.tabletdictionary.lang27Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang28Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang28Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang28Null()
            Me(Me.tabletdictionary.lang28Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang29Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang29Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang29Null()
            Me(Me.tabletdictionary.lang29Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang30Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang30Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang30Null()
            Me(Me.tabletdictionary.lang30Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang31Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang31Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang31Null()
            Me(Me.tabletdictionary.lang31Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang32Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang32Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang32Null()
            Me(Me.tabletdictionary.lang32Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang33Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang33Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang33Null()
            Me(Me.tabletdictionary.lang33Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang34Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang34Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang34Null()
            Me(Me.tabletdictionary.lang34Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang35Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang35Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang35Null()
            Me(Me.tabletdictionary.lang35Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang36Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang36Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang36Null()
            Me(Me.tabletdictionary.lang36Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang37Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang37Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang37Null()
            Me(Me.tabletdictionary.lang37Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang38Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang38Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang38Null()
            Me(Me.tabletdictionary.lang38Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang39Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang39Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang39Null()
            Me(Me.tabletdictionary.lang39Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang40Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang40Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang40Null()
            Me(Me.tabletdictionary.lang40Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang41Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang41Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang41Null()
            Me(Me.tabletdictionary.lang41Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang42Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang42Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang42Null()
            Me(Me.tabletdictionary.lang42Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang43Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang43Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang43Null()
            Me(Me.tabletdictionary.lang43Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang44Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang44Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang44Null()
            Me(Me.tabletdictionary.lang44Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang45Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang45Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang45Null()
            Me(Me.tabletdictionary.lang45Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang46Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang46Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang46Null()
            Me(Me.tabletdictionary.lang46Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang47Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang47Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang47Null()
            Me(Me.tabletdictionary.lang47Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang48Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang48Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang48Null()
            Me(Me.tabletdictionary.lang48Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang49Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang49Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang49Null()
            Me(Me.tabletdictionary.lang49Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Islang50Null() As Boolean
            Return Me.IsNull(Me.tabletdictionary.lang50Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setlang50Null()
            Me(Me.tabletdictionary.lang50Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrangeNull() As Boolean
            Return Me.IsNull(Me.tabletdictionary.rangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrangeNull()
            Me(Me.tabletdictionary.rangeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tdictionaryRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tdictionaryRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tdictionaryRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tdictionaryRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
