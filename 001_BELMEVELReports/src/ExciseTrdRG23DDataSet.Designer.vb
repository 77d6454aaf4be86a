'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ExciseTrdRG23DDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class ExciseTrdRG23DDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableParent As ParentDataTable
    
    Private tableChild As ChildDataTable
    
    Private relationFK_ParentDataTable1_ChildDataTable As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Parent")) Is Nothing) Then
                MyBase.Tables.Add(New ParentDataTable(ds.Tables("Parent")))
            End If
            If (Not (ds.Tables("Child")) Is Nothing) Then
                MyBase.Tables.Add(New ChildDataTable(ds.Tables("Child")))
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
    Public ReadOnly Property Parent() As ParentDataTable
        Get
            Return Me.tableParent
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Child() As ChildDataTable
        Get
            Return Me.tableChild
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
        Dim cln As ExciseTrdRG23DDataSet = CType(MyBase.Clone,ExciseTrdRG23DDataSet)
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
            If (Not (ds.Tables("Parent")) Is Nothing) Then
                MyBase.Tables.Add(New ParentDataTable(ds.Tables("Parent")))
            End If
            If (Not (ds.Tables("Child")) Is Nothing) Then
                MyBase.Tables.Add(New ChildDataTable(ds.Tables("Child")))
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
        Me.tableParent = CType(MyBase.Tables("Parent"),ParentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParent) Is Nothing) Then
                Me.tableParent.InitVars
            End If
        End If
        Me.tableChild = CType(MyBase.Tables("Child"),ChildDataTable)
        If (initTable = true) Then
            If (Not (Me.tableChild) Is Nothing) Then
                Me.tableChild.InitVars
            End If
        End If
        Me.relationFK_ParentDataTable1_ChildDataTable = Me.Relations("FK_ParentDataTable1_ChildDataTable")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ExciseTrdRG23DDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ExciseTrdRG23DDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableParent = New ParentDataTable()
        MyBase.Tables.Add(Me.tableParent)
        Me.tableChild = New ChildDataTable()
        MyBase.Tables.Add(Me.tableChild)
        Me.relationFK_ParentDataTable1_ChildDataTable = New Global.System.Data.DataRelation("FK_ParentDataTable1_ChildDataTable", New Global.System.Data.DataColumn() {Me.tableParent.IDColumn}, New Global.System.Data.DataColumn() {Me.tableChild.ParentIDColumn}, false)
        Me.Relations.Add(Me.relationFK_ParentDataTable1_ChildDataTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeParent() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeChild() As Boolean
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
        Dim ds As ExciseTrdRG23DDataSet = New ExciseTrdRG23DDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub ParentRowChangeEventHandler(ByVal sender As Object, ByVal e As ParentRowChangeEvent)
    
    Public Delegate Sub ChildRowChangeEventHandler(ByVal sender As Object, ByVal e As ChildRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ParentDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCol1 As Global.System.Data.DataColumn
        
        Private columnCol2No As Global.System.Data.DataColumn
        
        Private columnCol2InvoiceDate As Global.System.Data.DataColumn
        
        Private columnCol3Name As Global.System.Data.DataColumn
        
        Private columnCol3Address As Global.System.Data.DataColumn
        
        Private columnCol4ExDuty As Global.System.Data.DataColumn
        
        Private columnCol4AddlExDuty As Global.System.Data.DataColumn
        
        Private columnCol4EdCess As Global.System.Data.DataColumn
        
        Private columnCol4SecEdCess As Global.System.Data.DataColumn
        
        Private columnCol5 As Global.System.Data.DataColumn
        
        Private columnCol6TotalExDuty As Global.System.Data.DataColumn
        
        Private columnCol6TotalAddlExDuty As Global.System.Data.DataColumn
        
        Private columnCol6TotalEdCess As Global.System.Data.DataColumn
        
        Private columnCol6TotalSecEdCess As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnCol8No As Global.System.Data.DataColumn
        
        Private columnCol8Date As Global.System.Data.DataColumn
        
        Private columnCol9Name As Global.System.Data.DataColumn
        
        Private columnCol9Address As Global.System.Data.DataColumn
        
        Private columnCol10 As Global.System.Data.DataColumn
        
        Private columnCol11 As Global.System.Data.DataColumn
        
        Private columnCol12ExDuty As Global.System.Data.DataColumn
        
        Private columnCol12AddlExDuty As Global.System.Data.DataColumn
        
        Private columnCol12EdCess As Global.System.Data.DataColumn
        
        Private columnCol12SecEdCess As Global.System.Data.DataColumn
        
        Private columnCol13No As Global.System.Data.DataColumn
        
        Private columnCol13Date As Global.System.Data.DataColumn
        
        Private columnCol14Name As Global.System.Data.DataColumn
        
        Private columnCol14Address As Global.System.Data.DataColumn
        
        Private columnCol15 As Global.System.Data.DataColumn
        
        Private columnCol16ExDuty As Global.System.Data.DataColumn
        
        Private columnCol16AddlExDuty As Global.System.Data.DataColumn
        
        Private columnCol16EdCess As Global.System.Data.DataColumn
        
        Private columnCol16SecEdCess As Global.System.Data.DataColumn
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Parent"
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
        Public ReadOnly Property Col1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col2NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol2No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col2InvoiceDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol2InvoiceDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col3NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol3Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col3AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol3Address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col4ExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol4ExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col4AddlExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol4AddlExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col4EdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol4EdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col4SecEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol4SecEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col6TotalExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol6TotalExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col6TotalAddlExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol6TotalAddlExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col6TotalEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol6TotalEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col6TotalSecEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol6TotalSecEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col8NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol8No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col8DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol8Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col9NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol9Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col9AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol9Address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col12ExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol12ExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col12AddlExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol12AddlExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col12EdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol12EdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col12SecEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol12SecEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col13NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol13No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col13DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol13Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col14NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol14Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col14AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol14Address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col16ExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol16ExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col16AddlExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol16AddlExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col16EdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol16EdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col16SecEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol16SecEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ParentRow
            Get
                Return CType(Me.Rows(index),ParentRow)
            End Get
        End Property
        
        Public Event ParentRowChanging As ParentRowChangeEventHandler
        
        Public Event ParentRowChanged As ParentRowChangeEventHandler
        
        Public Event ParentRowDeleting As ParentRowChangeEventHandler
        
        Public Event ParentRowDeleted As ParentRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddParentRow(ByVal row As ParentRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddParentRow(ByVal Col1 As String, ByVal Col2No As String, ByVal Col2InvoiceDate As Date, ByVal Col3Name As String, ByVal Col3Address As String, ByVal Col4ExDuty As Decimal, ByVal Col4AddlExDuty As Decimal, ByVal Col4EdCess As Decimal, ByVal Col4SecEdCess As Decimal, ByVal Col5 As Decimal, ByVal Col6TotalExDuty As Decimal, ByVal Col6TotalAddlExDuty As Decimal, ByVal Col6TotalEdCess As Decimal, ByVal Col6TotalSecEdCess As Decimal, ByVal Description As String, ByVal Col8No As String, ByVal Col8Date As Date, ByVal Col9Name As String, ByVal Col9Address As String, ByVal Col10 As Decimal, ByVal Col11 As String, ByVal Col12ExDuty As Decimal, ByVal Col12AddlExDuty As Decimal, ByVal Col12EdCess As Decimal, ByVal Col12SecEdCess As Decimal, ByVal Col13No As String, ByVal Col13Date As Date, ByVal Col14Name As String, ByVal Col14Address As String, ByVal Col15 As Decimal, ByVal Col16ExDuty As Decimal, ByVal Col16AddlExDuty As Decimal, ByVal Col16EdCess As Decimal, ByVal Col16SecEdCess As Decimal, ByVal ParentID As Integer, ByVal ID As Integer) As ParentRow
            Dim rowParentRow As ParentRow = CType(Me.NewRow,ParentRow)
            Dim columnValuesArray() As Object = New Object() {Col1, Col2No, Col2InvoiceDate, Col3Name, Col3Address, Col4ExDuty, Col4AddlExDuty, Col4EdCess, Col4SecEdCess, Col5, Col6TotalExDuty, Col6TotalAddlExDuty, Col6TotalEdCess, Col6TotalSecEdCess, Description, Col8No, Col8Date, Col9Name, Col9Address, Col10, Col11, Col12ExDuty, Col12AddlExDuty, Col12EdCess, Col12SecEdCess, Col13No, Col13Date, Col14Name, Col14Address, Col15, Col16ExDuty, Col16AddlExDuty, Col16EdCess, Col16SecEdCess, ParentID, ID}
            rowParentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowParentRow)
            Return rowParentRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As ParentRow
            Return CType(Me.Rows.Find(New Object() {ID}),ParentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ParentDataTable = CType(MyBase.Clone,ParentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ParentDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCol1 = MyBase.Columns("Col1")
            Me.columnCol2No = MyBase.Columns("Col2No")
            Me.columnCol2InvoiceDate = MyBase.Columns("Col2InvoiceDate")
            Me.columnCol3Name = MyBase.Columns("Col3Name")
            Me.columnCol3Address = MyBase.Columns("Col3Address")
            Me.columnCol4ExDuty = MyBase.Columns("Col4ExDuty")
            Me.columnCol4AddlExDuty = MyBase.Columns("Col4AddlExDuty")
            Me.columnCol4EdCess = MyBase.Columns("Col4EdCess")
            Me.columnCol4SecEdCess = MyBase.Columns("Col4SecEdCess")
            Me.columnCol5 = MyBase.Columns("Col5")
            Me.columnCol6TotalExDuty = MyBase.Columns("Col6TotalExDuty")
            Me.columnCol6TotalAddlExDuty = MyBase.Columns("Col6TotalAddlExDuty")
            Me.columnCol6TotalEdCess = MyBase.Columns("Col6TotalEdCess")
            Me.columnCol6TotalSecEdCess = MyBase.Columns("Col6TotalSecEdCess")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCol8No = MyBase.Columns("Col8No")
            Me.columnCol8Date = MyBase.Columns("Col8Date")
            Me.columnCol9Name = MyBase.Columns("Col9Name")
            Me.columnCol9Address = MyBase.Columns("Col9Address")
            Me.columnCol10 = MyBase.Columns("Col10")
            Me.columnCol11 = MyBase.Columns("Col11")
            Me.columnCol12ExDuty = MyBase.Columns("Col12ExDuty")
            Me.columnCol12AddlExDuty = MyBase.Columns("Col12AddlExDuty")
            Me.columnCol12EdCess = MyBase.Columns("Col12EdCess")
            Me.columnCol12SecEdCess = MyBase.Columns("Col12SecEdCess")
            Me.columnCol13No = MyBase.Columns("Col13No")
            Me.columnCol13Date = MyBase.Columns("Col13Date")
            Me.columnCol14Name = MyBase.Columns("Col14Name")
            Me.columnCol14Address = MyBase.Columns("Col14Address")
            Me.columnCol15 = MyBase.Columns("Col15")
            Me.columnCol16ExDuty = MyBase.Columns("Col16ExDuty")
            Me.columnCol16AddlExDuty = MyBase.Columns("Col16AddlExDuty")
            Me.columnCol16EdCess = MyBase.Columns("Col16EdCess")
            Me.columnCol16SecEdCess = MyBase.Columns("Col16SecEdCess")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCol1 = New Global.System.Data.DataColumn("Col1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol1)
            Me.columnCol2No = New Global.System.Data.DataColumn("Col2No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol2No)
            Me.columnCol2InvoiceDate = New Global.System.Data.DataColumn("Col2InvoiceDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol2InvoiceDate)
            Me.columnCol3Name = New Global.System.Data.DataColumn("Col3Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol3Name)
            Me.columnCol3Address = New Global.System.Data.DataColumn("Col3Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol3Address)
            Me.columnCol4ExDuty = New Global.System.Data.DataColumn("Col4ExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4ExDuty)
            Me.columnCol4AddlExDuty = New Global.System.Data.DataColumn("Col4AddlExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4AddlExDuty)
            Me.columnCol4EdCess = New Global.System.Data.DataColumn("Col4EdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4EdCess)
            Me.columnCol4SecEdCess = New Global.System.Data.DataColumn("Col4SecEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4SecEdCess)
            Me.columnCol5 = New Global.System.Data.DataColumn("Col5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol5)
            Me.columnCol6TotalExDuty = New Global.System.Data.DataColumn("Col6TotalExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6TotalExDuty)
            Me.columnCol6TotalAddlExDuty = New Global.System.Data.DataColumn("Col6TotalAddlExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6TotalAddlExDuty)
            Me.columnCol6TotalEdCess = New Global.System.Data.DataColumn("Col6TotalEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6TotalEdCess)
            Me.columnCol6TotalSecEdCess = New Global.System.Data.DataColumn("Col6TotalSecEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6TotalSecEdCess)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCol8No = New Global.System.Data.DataColumn("Col8No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol8No)
            Me.columnCol8Date = New Global.System.Data.DataColumn("Col8Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol8Date)
            Me.columnCol9Name = New Global.System.Data.DataColumn("Col9Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol9Name)
            Me.columnCol9Address = New Global.System.Data.DataColumn("Col9Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol9Address)
            Me.columnCol10 = New Global.System.Data.DataColumn("Col10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol10)
            Me.columnCol11 = New Global.System.Data.DataColumn("Col11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol11)
            Me.columnCol12ExDuty = New Global.System.Data.DataColumn("Col12ExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol12ExDuty)
            Me.columnCol12AddlExDuty = New Global.System.Data.DataColumn("Col12AddlExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol12AddlExDuty)
            Me.columnCol12EdCess = New Global.System.Data.DataColumn("Col12EdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol12EdCess)
            Me.columnCol12SecEdCess = New Global.System.Data.DataColumn("Col12SecEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol12SecEdCess)
            Me.columnCol13No = New Global.System.Data.DataColumn("Col13No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol13No)
            Me.columnCol13Date = New Global.System.Data.DataColumn("Col13Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol13Date)
            Me.columnCol14Name = New Global.System.Data.DataColumn("Col14Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol14Name)
            Me.columnCol14Address = New Global.System.Data.DataColumn("Col14Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol14Address)
            Me.columnCol15 = New Global.System.Data.DataColumn("Col15", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol15)
            Me.columnCol16ExDuty = New Global.System.Data.DataColumn("Col16ExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol16ExDuty)
            Me.columnCol16AddlExDuty = New Global.System.Data.DataColumn("Col16AddlExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol16AddlExDuty)
            Me.columnCol16EdCess = New Global.System.Data.DataColumn("Col16EdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol16EdCess)
            Me.columnCol16SecEdCess = New Global.System.Data.DataColumn("Col16SecEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol16SecEdCess)
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnParentID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewParentRow() As ParentRow
            Return CType(Me.NewRow,ParentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ParentRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ParentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ParentRowChanged(Me, New ParentRowChangeEvent(CType(e.Row,ParentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ParentRowChanging(Me, New ParentRowChangeEvent(CType(e.Row,ParentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ParentRowDeleted(Me, New ParentRowChangeEvent(CType(e.Row,ParentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ParentRowDeleting(Me, New ParentRowChangeEvent(CType(e.Row,ParentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveParentRow(ByVal row As ParentRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ExciseTrdRG23DDataSet = New ExciseTrdRG23DDataSet()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "ParentDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ChildDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCol1 As Global.System.Data.DataColumn
        
        Private columnCol2No As Global.System.Data.DataColumn
        
        Private columnCol2InvoiceDate As Global.System.Data.DataColumn
        
        Private columnCol3Name As Global.System.Data.DataColumn
        
        Private columnCol3Address As Global.System.Data.DataColumn
        
        Private columnCol4ExDuty As Global.System.Data.DataColumn
        
        Private columnCol4AddlExDuty As Global.System.Data.DataColumn
        
        Private columnCol4EdCess As Global.System.Data.DataColumn
        
        Private columnCol4SecEdCess As Global.System.Data.DataColumn
        
        Private columnCol5 As Global.System.Data.DataColumn
        
        Private columnCol6TotalExDuty As Global.System.Data.DataColumn
        
        Private columnCol6TotalAddlExDuty As Global.System.Data.DataColumn
        
        Private columnCol6TotalEdCess As Global.System.Data.DataColumn
        
        Private columnCol6TotalSecEdCess As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnCol8No As Global.System.Data.DataColumn
        
        Private columnCol8Date As Global.System.Data.DataColumn
        
        Private columnCol9Name As Global.System.Data.DataColumn
        
        Private columnCol9Address As Global.System.Data.DataColumn
        
        Private columnCol10 As Global.System.Data.DataColumn
        
        Private columnCol11 As Global.System.Data.DataColumn
        
        Private columnCol12ExDuty As Global.System.Data.DataColumn
        
        Private columnCol12AddlExDuty As Global.System.Data.DataColumn
        
        Private columnCol12EdCess As Global.System.Data.DataColumn
        
        Private columnCol12SecEdCess As Global.System.Data.DataColumn
        
        Private columnCol13No As Global.System.Data.DataColumn
        
        Private columnCol13Date As Global.System.Data.DataColumn
        
        Private columnCol14Name As Global.System.Data.DataColumn
        
        Private columnCol14Address As Global.System.Data.DataColumn
        
        Private columnCol15 As Global.System.Data.DataColumn
        
        Private columnCol16ExDuty As Global.System.Data.DataColumn
        
        Private columnCol16AddlExDuty As Global.System.Data.DataColumn
        
        Private columnCol16EdCess As Global.System.Data.DataColumn
        
        Private columnCol16SecEdCess As Global.System.Data.DataColumn
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Child"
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
        Public ReadOnly Property Col1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col2NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol2No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col2InvoiceDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol2InvoiceDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col3NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol3Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col3AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol3Address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col4ExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol4ExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col4AddlExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol4AddlExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col4EdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol4EdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col4SecEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol4SecEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col6TotalExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol6TotalExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col6TotalAddlExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol6TotalAddlExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col6TotalEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol6TotalEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col6TotalSecEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol6TotalSecEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col8NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol8No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col8DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol8Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col9NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol9Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col9AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol9Address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col12ExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol12ExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col12AddlExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol12AddlExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col12EdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol12EdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col12SecEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol12SecEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col13NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol13No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col13DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol13Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col14NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol14Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col14AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol14Address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col16ExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol16ExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col16AddlExDutyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol16AddlExDuty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col16EdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol16EdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Col16SecEdCessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCol16SecEdCess
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ChildRow
            Get
                Return CType(Me.Rows(index),ChildRow)
            End Get
        End Property
        
        Public Event ChildRowChanging As ChildRowChangeEventHandler
        
        Public Event ChildRowChanged As ChildRowChangeEventHandler
        
        Public Event ChildRowDeleting As ChildRowChangeEventHandler
        
        Public Event ChildRowDeleted As ChildRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddChildRow(ByVal row As ChildRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddChildRow(ByVal Col1 As String, ByVal Col2No As String, ByVal Col2InvoiceDate As Date, ByVal Col3Name As String, ByVal Col3Address As String, ByVal Col4ExDuty As Decimal, ByVal Col4AddlExDuty As Decimal, ByVal Col4EdCess As Decimal, ByVal Col4SecEdCess As Decimal, ByVal Col5 As Decimal, ByVal Col6TotalExDuty As Decimal, ByVal Col6TotalAddlExDuty As Decimal, ByVal Col6TotalEdCess As Decimal, ByVal Col6TotalSecEdCess As Decimal, ByVal Description As String, ByVal Col8No As String, ByVal Col8Date As Date, ByVal Col9Name As String, ByVal Col9Address As String, ByVal Col10 As Decimal, ByVal Col11 As String, ByVal Col12ExDuty As Decimal, ByVal Col12AddlExDuty As Decimal, ByVal Col12EdCess As Decimal, ByVal Col12SecEdCess As Decimal, ByVal Col13No As String, ByVal Col13Date As Date, ByVal Col14Name As String, ByVal Col14Address As String, ByVal Col15 As Decimal, ByVal Col16ExDuty As Decimal, ByVal Col16AddlExDuty As Decimal, ByVal Col16EdCess As Decimal, ByVal Col16SecEdCess As Decimal, ByVal parentParentRowByFK_ParentDataTable1_ChildDataTable As ParentRow, ByVal ID As Integer) As ChildRow
            Dim rowChildRow As ChildRow = CType(Me.NewRow,ChildRow)
            Dim columnValuesArray() As Object = New Object() {Col1, Col2No, Col2InvoiceDate, Col3Name, Col3Address, Col4ExDuty, Col4AddlExDuty, Col4EdCess, Col4SecEdCess, Col5, Col6TotalExDuty, Col6TotalAddlExDuty, Col6TotalEdCess, Col6TotalSecEdCess, Description, Col8No, Col8Date, Col9Name, Col9Address, Col10, Col11, Col12ExDuty, Col12AddlExDuty, Col12EdCess, Col12SecEdCess, Col13No, Col13Date, Col14Name, Col14Address, Col15, Col16ExDuty, Col16AddlExDuty, Col16EdCess, Col16SecEdCess, Nothing, Nothing}
            If (Not (parentParentRowByFK_ParentDataTable1_ChildDataTable) Is Nothing) Then
                columnValuesArray(34) = parentParentRowByFK_ParentDataTable1_ChildDataTable(35)
            End If
            columnValuesArray(35) = ID
            rowChildRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowChildRow)
            Return rowChildRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As ChildRow
            Return CType(Me.Rows.Find(New Object() {ID}),ChildRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ChildDataTable = CType(MyBase.Clone,ChildDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChildDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCol1 = MyBase.Columns("Col1")
            Me.columnCol2No = MyBase.Columns("Col2No")
            Me.columnCol2InvoiceDate = MyBase.Columns("Col2InvoiceDate")
            Me.columnCol3Name = MyBase.Columns("Col3Name")
            Me.columnCol3Address = MyBase.Columns("Col3Address")
            Me.columnCol4ExDuty = MyBase.Columns("Col4ExDuty")
            Me.columnCol4AddlExDuty = MyBase.Columns("Col4AddlExDuty")
            Me.columnCol4EdCess = MyBase.Columns("Col4EdCess")
            Me.columnCol4SecEdCess = MyBase.Columns("Col4SecEdCess")
            Me.columnCol5 = MyBase.Columns("Col5")
            Me.columnCol6TotalExDuty = MyBase.Columns("Col6TotalExDuty")
            Me.columnCol6TotalAddlExDuty = MyBase.Columns("Col6TotalAddlExDuty")
            Me.columnCol6TotalEdCess = MyBase.Columns("Col6TotalEdCess")
            Me.columnCol6TotalSecEdCess = MyBase.Columns("Col6TotalSecEdCess")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnCol8No = MyBase.Columns("Col8No")
            Me.columnCol8Date = MyBase.Columns("Col8Date")
            Me.columnCol9Name = MyBase.Columns("Col9Name")
            Me.columnCol9Address = MyBase.Columns("Col9Address")
            Me.columnCol10 = MyBase.Columns("Col10")
            Me.columnCol11 = MyBase.Columns("Col11")
            Me.columnCol12ExDuty = MyBase.Columns("Col12ExDuty")
            Me.columnCol12AddlExDuty = MyBase.Columns("Col12AddlExDuty")
            Me.columnCol12EdCess = MyBase.Columns("Col12EdCess")
            Me.columnCol12SecEdCess = MyBase.Columns("Col12SecEdCess")
            Me.columnCol13No = MyBase.Columns("Col13No")
            Me.columnCol13Date = MyBase.Columns("Col13Date")
            Me.columnCol14Name = MyBase.Columns("Col14Name")
            Me.columnCol14Address = MyBase.Columns("Col14Address")
            Me.columnCol15 = MyBase.Columns("Col15")
            Me.columnCol16ExDuty = MyBase.Columns("Col16ExDuty")
            Me.columnCol16AddlExDuty = MyBase.Columns("Col16AddlExDuty")
            Me.columnCol16EdCess = MyBase.Columns("Col16EdCess")
            Me.columnCol16SecEdCess = MyBase.Columns("Col16SecEdCess")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCol1 = New Global.System.Data.DataColumn("Col1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol1)
            Me.columnCol2No = New Global.System.Data.DataColumn("Col2No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol2No)
            Me.columnCol2InvoiceDate = New Global.System.Data.DataColumn("Col2InvoiceDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol2InvoiceDate)
            Me.columnCol3Name = New Global.System.Data.DataColumn("Col3Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol3Name)
            Me.columnCol3Address = New Global.System.Data.DataColumn("Col3Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol3Address)
            Me.columnCol4ExDuty = New Global.System.Data.DataColumn("Col4ExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4ExDuty)
            Me.columnCol4AddlExDuty = New Global.System.Data.DataColumn("Col4AddlExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4AddlExDuty)
            Me.columnCol4EdCess = New Global.System.Data.DataColumn("Col4EdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4EdCess)
            Me.columnCol4SecEdCess = New Global.System.Data.DataColumn("Col4SecEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol4SecEdCess)
            Me.columnCol5 = New Global.System.Data.DataColumn("Col5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol5)
            Me.columnCol6TotalExDuty = New Global.System.Data.DataColumn("Col6TotalExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6TotalExDuty)
            Me.columnCol6TotalAddlExDuty = New Global.System.Data.DataColumn("Col6TotalAddlExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6TotalAddlExDuty)
            Me.columnCol6TotalEdCess = New Global.System.Data.DataColumn("Col6TotalEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6TotalEdCess)
            Me.columnCol6TotalSecEdCess = New Global.System.Data.DataColumn("Col6TotalSecEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol6TotalSecEdCess)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnCol8No = New Global.System.Data.DataColumn("Col8No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol8No)
            Me.columnCol8Date = New Global.System.Data.DataColumn("Col8Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol8Date)
            Me.columnCol9Name = New Global.System.Data.DataColumn("Col9Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol9Name)
            Me.columnCol9Address = New Global.System.Data.DataColumn("Col9Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol9Address)
            Me.columnCol10 = New Global.System.Data.DataColumn("Col10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol10)
            Me.columnCol11 = New Global.System.Data.DataColumn("Col11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol11)
            Me.columnCol12ExDuty = New Global.System.Data.DataColumn("Col12ExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol12ExDuty)
            Me.columnCol12AddlExDuty = New Global.System.Data.DataColumn("Col12AddlExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol12AddlExDuty)
            Me.columnCol12EdCess = New Global.System.Data.DataColumn("Col12EdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol12EdCess)
            Me.columnCol12SecEdCess = New Global.System.Data.DataColumn("Col12SecEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol12SecEdCess)
            Me.columnCol13No = New Global.System.Data.DataColumn("Col13No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol13No)
            Me.columnCol13Date = New Global.System.Data.DataColumn("Col13Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol13Date)
            Me.columnCol14Name = New Global.System.Data.DataColumn("Col14Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol14Name)
            Me.columnCol14Address = New Global.System.Data.DataColumn("Col14Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol14Address)
            Me.columnCol15 = New Global.System.Data.DataColumn("Col15", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol15)
            Me.columnCol16ExDuty = New Global.System.Data.DataColumn("Col16ExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol16ExDuty)
            Me.columnCol16AddlExDuty = New Global.System.Data.DataColumn("Col16AddlExDuty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol16AddlExDuty)
            Me.columnCol16EdCess = New Global.System.Data.DataColumn("Col16EdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol16EdCess)
            Me.columnCol16SecEdCess = New Global.System.Data.DataColumn("Col16SecEdCess", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCol16SecEdCess)
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnParentID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewChildRow() As ChildRow
            Return CType(Me.NewRow,ChildRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChildRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChildRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ChildRowChanged(Me, New ChildRowChangeEvent(CType(e.Row,ChildRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ChildRowChanging(Me, New ChildRowChangeEvent(CType(e.Row,ChildRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ChildRowDeleted(Me, New ChildRowChangeEvent(CType(e.Row,ChildRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ChildRowDeleting(Me, New ChildRowChangeEvent(CType(e.Row,ChildRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveChildRow(ByVal row As ChildRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ExciseTrdRG23DDataSet = New ExciseTrdRG23DDataSet()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "ChildDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ParentRow
        Inherits Global.System.Data.DataRow
        
        Private tableParent As ParentDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableParent = CType(Me.Table,ParentDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col1() As String
            Get
                Return CType(Me(Me.tableParent.Col1Column),String)
            End Get
            Set
                Me(Me.tableParent.Col1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col2No() As String
            Get
                Return CType(Me(Me.tableParent.Col2NoColumn),String)
            End Get
            Set
                Me(Me.tableParent.Col2NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col2InvoiceDate() As Date
            Get
                Return CType(Me(Me.tableParent.Col2InvoiceDateColumn),Date)
            End Get
            Set
                Me(Me.tableParent.Col2InvoiceDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col3Name() As String
            Get
                Return CType(Me(Me.tableParent.Col3NameColumn),String)
            End Get
            Set
                Me(Me.tableParent.Col3NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col3Address() As String
            Get
                Return CType(Me(Me.tableParent.Col3AddressColumn),String)
            End Get
            Set
                Me(Me.tableParent.Col3AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col4ExDuty() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col4ExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col4ExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col4AddlExDuty() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col4AddlExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col4AddlExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col4EdCess() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col4EdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col4EdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col4SecEdCess() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col4SecEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col4SecEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col5() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col5Column),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col6TotalExDuty() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col6TotalExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col6TotalExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col6TotalAddlExDuty() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col6TotalAddlExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col6TotalAddlExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col6TotalEdCess() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col6TotalEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col6TotalEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col6TotalSecEdCess() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col6TotalSecEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col6TotalSecEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Return CType(Me(Me.tableParent.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableParent.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col8No() As String
            Get
                Return CType(Me(Me.tableParent.Col8NoColumn),String)
            End Get
            Set
                Me(Me.tableParent.Col8NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col8Date() As Date
            Get
                Return CType(Me(Me.tableParent.Col8DateColumn),Date)
            End Get
            Set
                Me(Me.tableParent.Col8DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col9Name() As String
            Get
                Return CType(Me(Me.tableParent.Col9NameColumn),String)
            End Get
            Set
                Me(Me.tableParent.Col9NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col9Address() As String
            Get
                Return CType(Me(Me.tableParent.Col9AddressColumn),String)
            End Get
            Set
                Me(Me.tableParent.Col9AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col10() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col10Column),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col11() As String
            Get
                Return CType(Me(Me.tableParent.Col11Column),String)
            End Get
            Set
                Me(Me.tableParent.Col11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col12ExDuty() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col12ExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col12ExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col12AddlExDuty() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col12AddlExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col12AddlExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col12EdCess() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col12EdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col12EdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col12SecEdCess() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col12SecEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col12SecEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col13No() As String
            Get
                Return CType(Me(Me.tableParent.Col13NoColumn),String)
            End Get
            Set
                Me(Me.tableParent.Col13NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col13Date() As Date
            Get
                Return CType(Me(Me.tableParent.Col13DateColumn),Date)
            End Get
            Set
                Me(Me.tableParent.Col13DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col14Name() As String
            Get
                Return CType(Me(Me.tableParent.Col14NameColumn),String)
            End Get
            Set
                Me(Me.tableParent.Col14NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col14Address() As String
            Get
                Return CType(Me(Me.tableParent.Col14AddressColumn),String)
            End Get
            Set
                Me(Me.tableParent.Col14AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col15() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col15Column),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col16ExDuty() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col16ExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col16ExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col16AddlExDuty() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col16AddlExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col16AddlExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col16EdCess() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col16EdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col16EdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col16SecEdCess() As Decimal
            Get
                Return CType(Me(Me.tableParent.Col16SecEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableParent.Col16SecEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Integer
            Get
                Return CType(Me(Me.tableParent.ParentIDColumn),Integer)
            End Get
            Set
                Me(Me.tableParent.ParentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableParent.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableParent.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol1Null() As Boolean
            Return Me.IsNull(Me.tableParent.Col1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol1Null()
            Me(Me.tableParent.Col1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol2NoNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col2NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol2NoNull()
            Me(Me.tableParent.Col2NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol2InvoiceDateNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col2InvoiceDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol2InvoiceDateNull()
            Me(Me.tableParent.Col2InvoiceDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol3NameNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col3NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol3NameNull()
            Me(Me.tableParent.Col3NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol3AddressNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col3AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol3AddressNull()
            Me(Me.tableParent.Col3AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol4ExDutyNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col4ExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol4ExDutyNull()
            Me(Me.tableParent.Col4ExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol4AddlExDutyNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col4AddlExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol4AddlExDutyNull()
            Me(Me.tableParent.Col4AddlExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol4EdCessNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col4EdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol4EdCessNull()
            Me(Me.tableParent.Col4EdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol4SecEdCessNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col4SecEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol4SecEdCessNull()
            Me(Me.tableParent.Col4SecEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol5Null() As Boolean
            Return Me.IsNull(Me.tableParent.Col5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol5Null()
            Me(Me.tableParent.Col5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol6TotalExDutyNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col6TotalExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol6TotalExDutyNull()
            Me(Me.tableParent.Col6TotalExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol6TotalAddlExDutyNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col6TotalAddlExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol6TotalAddlExDutyNull()
            Me(Me.tableParent.Col6TotalAddlExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol6TotalEdCessNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col6TotalEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol6TotalEdCessNull()
            Me(Me.tableParent.Col6TotalEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol6TotalSecEdCessNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col6TotalSecEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol6TotalSecEdCessNull()
            Me(Me.tableParent.Col6TotalSecEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableParent.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableParent.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol8NoNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col8NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol8NoNull()
            Me(Me.tableParent.Col8NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol8DateNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col8DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol8DateNull()
            Me(Me.tableParent.Col8DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol9NameNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col9NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol9NameNull()
            Me(Me.tableParent.Col9NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol9AddressNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col9AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol9AddressNull()
            Me(Me.tableParent.Col9AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol10Null() As Boolean
            Return Me.IsNull(Me.tableParent.Col10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol10Null()
            Me(Me.tableParent.Col10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol11Null() As Boolean
            Return Me.IsNull(Me.tableParent.Col11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol11Null()
            Me(Me.tableParent.Col11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol12ExDutyNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col12ExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol12ExDutyNull()
            Me(Me.tableParent.Col12ExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol12AddlExDutyNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col12AddlExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol12AddlExDutyNull()
            Me(Me.tableParent.Col12AddlExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol12EdCessNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col12EdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol12EdCessNull()
            Me(Me.tableParent.Col12EdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol12SecEdCessNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col12SecEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol12SecEdCessNull()
            Me(Me.tableParent.Col12SecEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol13NoNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col13NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol13NoNull()
            Me(Me.tableParent.Col13NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol13DateNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col13DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol13DateNull()
            Me(Me.tableParent.Col13DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol14NameNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col14NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol14NameNull()
            Me(Me.tableParent.Col14NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol14AddressNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col14AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol14AddressNull()
            Me(Me.tableParent.Col14AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol15Null() As Boolean
            Return Me.IsNull(Me.tableParent.Col15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol15Null()
            Me(Me.tableParent.Col15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol16ExDutyNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col16ExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol16ExDutyNull()
            Me(Me.tableParent.Col16ExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol16AddlExDutyNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col16AddlExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol16AddlExDutyNull()
            Me(Me.tableParent.Col16AddlExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol16EdCessNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col16EdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol16EdCessNull()
            Me(Me.tableParent.Col16EdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol16SecEdCessNull() As Boolean
            Return Me.IsNull(Me.tableParent.Col16SecEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol16SecEdCessNull()
            Me(Me.tableParent.Col16SecEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tableParent.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentIDNull()
            Me(Me.tableParent.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function GetChildRows() As ChildRow()
            Return CType(MyBase.GetChildRows("FK_ParentDataTable1_ChildDataTable"),ChildRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ChildRow
        Inherits Global.System.Data.DataRow
        
        Private tableChild As ChildDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableChild = CType(Me.Table,ChildDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col1() As String
            Get
                Return CType(Me(Me.tableChild.Col1Column),String)
            End Get
            Set
                Me(Me.tableChild.Col1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col2No() As String
            Get
                Return CType(Me(Me.tableChild.Col2NoColumn),String)
            End Get
            Set
                Me(Me.tableChild.Col2NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col2InvoiceDate() As Date
            Get
                Return CType(Me(Me.tableChild.Col2InvoiceDateColumn),Date)
            End Get
            Set
                Me(Me.tableChild.Col2InvoiceDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col3Name() As String
            Get
                Return CType(Me(Me.tableChild.Col3NameColumn),String)
            End Get
            Set
                Me(Me.tableChild.Col3NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col3Address() As String
            Get
                Return CType(Me(Me.tableChild.Col3AddressColumn),String)
            End Get
            Set
                Me(Me.tableChild.Col3AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col4ExDuty() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col4ExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col4ExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col4AddlExDuty() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col4AddlExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col4AddlExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col4EdCess() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col4EdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col4EdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col4SecEdCess() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col4SecEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col4SecEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col5() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col5Column),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col6TotalExDuty() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col6TotalExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col6TotalExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col6TotalAddlExDuty() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col6TotalAddlExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col6TotalAddlExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col6TotalEdCess() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col6TotalEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col6TotalEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col6TotalSecEdCess() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col6TotalSecEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col6TotalSecEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Return CType(Me(Me.tableChild.DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableChild.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col8No() As String
            Get
                Return CType(Me(Me.tableChild.Col8NoColumn),String)
            End Get
            Set
                Me(Me.tableChild.Col8NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col8Date() As Date
            Get
                Return CType(Me(Me.tableChild.Col8DateColumn),Date)
            End Get
            Set
                Me(Me.tableChild.Col8DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col9Name() As String
            Get
                Return CType(Me(Me.tableChild.Col9NameColumn),String)
            End Get
            Set
                Me(Me.tableChild.Col9NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col9Address() As String
            Get
                Return CType(Me(Me.tableChild.Col9AddressColumn),String)
            End Get
            Set
                Me(Me.tableChild.Col9AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col10() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col10Column),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col11() As String
            Get
                Return CType(Me(Me.tableChild.Col11Column),String)
            End Get
            Set
                Me(Me.tableChild.Col11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col12ExDuty() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col12ExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col12ExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col12AddlExDuty() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col12AddlExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col12AddlExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col12EdCess() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col12EdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col12EdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col12SecEdCess() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col12SecEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col12SecEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col13No() As String
            Get
                Return CType(Me(Me.tableChild.Col13NoColumn),String)
            End Get
            Set
                Me(Me.tableChild.Col13NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col13Date() As Date
            Get
                Return CType(Me(Me.tableChild.Col13DateColumn),Date)
            End Get
            Set
                Me(Me.tableChild.Col13DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col14Name() As String
            Get
                Return CType(Me(Me.tableChild.Col14NameColumn),String)
            End Get
            Set
                Me(Me.tableChild.Col14NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col14Address() As String
            Get
                Return CType(Me(Me.tableChild.Col14AddressColumn),String)
            End Get
            Set
                Me(Me.tableChild.Col14AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col15() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col15Column),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col16ExDuty() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col16ExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col16ExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col16AddlExDuty() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col16AddlExDutyColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col16AddlExDutyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col16EdCess() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col16EdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col16EdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Col16SecEdCess() As Decimal
            Get
                Return CType(Me(Me.tableChild.Col16SecEdCessColumn),Decimal)
            End Get
            Set
                Me(Me.tableChild.Col16SecEdCessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Integer
            Get
                Return CType(Me(Me.tableChild.ParentIDColumn),Integer)
            End Get
            Set
                Me(Me.tableChild.ParentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableChild.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableChild.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentRow() As ParentRow
            Get
                Return CType(Me.GetParentRow("FK_ParentDataTable1_ChildDataTable"),ParentRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_ParentDataTable1_ChildDataTable"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol1Null() As Boolean
            Return Me.IsNull(Me.tableChild.Col1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol1Null()
            Me(Me.tableChild.Col1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol2NoNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col2NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol2NoNull()
            Me(Me.tableChild.Col2NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol2InvoiceDateNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col2InvoiceDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol2InvoiceDateNull()
            Me(Me.tableChild.Col2InvoiceDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol3NameNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col3NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol3NameNull()
            Me(Me.tableChild.Col3NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol3AddressNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col3AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol3AddressNull()
            Me(Me.tableChild.Col3AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol4ExDutyNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col4ExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol4ExDutyNull()
            Me(Me.tableChild.Col4ExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol4AddlExDutyNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col4AddlExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol4AddlExDutyNull()
            Me(Me.tableChild.Col4AddlExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol4EdCessNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col4EdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol4EdCessNull()
            Me(Me.tableChild.Col4EdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol4SecEdCessNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col4SecEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol4SecEdCessNull()
            Me(Me.tableChild.Col4SecEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol5Null() As Boolean
            Return Me.IsNull(Me.tableChild.Col5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol5Null()
            Me(Me.tableChild.Col5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol6TotalExDutyNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col6TotalExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol6TotalExDutyNull()
            Me(Me.tableChild.Col6TotalExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol6TotalAddlExDutyNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col6TotalAddlExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol6TotalAddlExDutyNull()
            Me(Me.tableChild.Col6TotalAddlExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol6TotalEdCessNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col6TotalEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol6TotalEdCessNull()
            Me(Me.tableChild.Col6TotalEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol6TotalSecEdCessNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col6TotalSecEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol6TotalSecEdCessNull()
            Me(Me.tableChild.Col6TotalSecEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableChild.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableChild.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol8NoNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col8NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol8NoNull()
            Me(Me.tableChild.Col8NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol8DateNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col8DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol8DateNull()
            Me(Me.tableChild.Col8DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol9NameNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col9NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol9NameNull()
            Me(Me.tableChild.Col9NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol9AddressNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col9AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol9AddressNull()
            Me(Me.tableChild.Col9AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol10Null() As Boolean
            Return Me.IsNull(Me.tableChild.Col10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol10Null()
            Me(Me.tableChild.Col10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol11Null() As Boolean
            Return Me.IsNull(Me.tableChild.Col11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol11Null()
            Me(Me.tableChild.Col11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol12ExDutyNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col12ExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol12ExDutyNull()
            Me(Me.tableChild.Col12ExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol12AddlExDutyNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col12AddlExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol12AddlExDutyNull()
            Me(Me.tableChild.Col12AddlExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol12EdCessNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col12EdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol12EdCessNull()
            Me(Me.tableChild.Col12EdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol12SecEdCessNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col12SecEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol12SecEdCessNull()
            Me(Me.tableChild.Col12SecEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol13NoNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col13NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol13NoNull()
            Me(Me.tableChild.Col13NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol13DateNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col13DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol13DateNull()
            Me(Me.tableChild.Col13DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol14NameNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col14NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol14NameNull()
            Me(Me.tableChild.Col14NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol14AddressNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col14AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol14AddressNull()
            Me(Me.tableChild.Col14AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol15Null() As Boolean
            Return Me.IsNull(Me.tableChild.Col15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol15Null()
            Me(Me.tableChild.Col15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol16ExDutyNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col16ExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol16ExDutyNull()
            Me(Me.tableChild.Col16ExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol16AddlExDutyNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col16AddlExDutyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol16AddlExDutyNull()
            Me(Me.tableChild.Col16AddlExDutyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol16EdCessNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col16EdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol16EdCessNull()
            Me(Me.tableChild.Col16EdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCol16SecEdCessNull() As Boolean
            Return Me.IsNull(Me.tableChild.Col16SecEdCessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCol16SecEdCessNull()
            Me(Me.tableChild.Col16SecEdCessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tableChild.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentIDNull()
            Me(Me.tableChild.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ParentRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ParentRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ParentRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ParentRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ChildRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ChildRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ChildRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ChildRow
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
