Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsAttendanceProductionTypeMaster"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsAttendanceProductionTypeMaster
    Inherits Global.System.Data.DataSet
    
    Private tablePayRoll_AttendanceProductionTypeMaster As PayRoll_AttendanceProductionTypeMasterDataTable
    
    Private tablePayRoll_UnitsMaster As PayRoll_UnitsMasterDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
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
            If (Not (ds.Tables("PayRoll_AttendanceProductionTypeMaster")) Is Nothing) Then
                MyBase.Tables.Add(New PayRoll_AttendanceProductionTypeMasterDataTable(ds.Tables("PayRoll_AttendanceProductionTypeMaster")))
            End If
            If (Not (ds.Tables("PayRoll_UnitsMaster")) Is Nothing) Then
                MyBase.Tables.Add(New PayRoll_UnitsMasterDataTable(ds.Tables("PayRoll_UnitsMaster")))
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
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property PayRoll_AttendanceProductionTypeMaster() As PayRoll_AttendanceProductionTypeMasterDataTable
        Get
            Return Me.tablePayRoll_AttendanceProductionTypeMaster
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property PayRoll_UnitsMaster() As PayRoll_UnitsMasterDataTable
        Get
            Return Me.tablePayRoll_UnitsMaster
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
        Dim cln As dsAttendanceProductionTypeMaster = CType(MyBase.Clone,dsAttendanceProductionTypeMaster)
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
            If (Not (ds.Tables("PayRoll_AttendanceProductionTypeMaster")) Is Nothing) Then
                MyBase.Tables.Add(New PayRoll_AttendanceProductionTypeMasterDataTable(ds.Tables("PayRoll_AttendanceProductionTypeMaster")))
            End If
            If (Not (ds.Tables("PayRoll_UnitsMaster")) Is Nothing) Then
                MyBase.Tables.Add(New PayRoll_UnitsMasterDataTable(ds.Tables("PayRoll_UnitsMaster")))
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
        Me.tablePayRoll_AttendanceProductionTypeMaster = CType(MyBase.Tables("PayRoll_AttendanceProductionTypeMaster"),PayRoll_AttendanceProductionTypeMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayRoll_AttendanceProductionTypeMaster) Is Nothing) Then
                Me.tablePayRoll_AttendanceProductionTypeMaster.InitVars
            End If
        End If
        Me.tablePayRoll_UnitsMaster = CType(MyBase.Tables("PayRoll_UnitsMaster"),PayRoll_UnitsMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayRoll_UnitsMaster) Is Nothing) Then
                Me.tablePayRoll_UnitsMaster.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsAttendanceProductionTypeMaster"
        Me.Prefix = ""
        Me.Namespace = "http://www.company.example/dsAttendanceProductionTypeMaster.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePayRoll_AttendanceProductionTypeMaster = New PayRoll_AttendanceProductionTypeMasterDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_AttendanceProductionTypeMaster)
        Me.tablePayRoll_UnitsMaster = New PayRoll_UnitsMasterDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_UnitsMaster)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_AttendanceProductionTypeMaster() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_UnitsMaster() As Boolean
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
        Dim ds As dsAttendanceProductionTypeMaster = New dsAttendanceProductionTypeMaster()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub PayRoll_AttendanceProductionTypeMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_AttendanceProductionTypeMasterRowChangeEvent)
    
    Public Delegate Sub PayRoll_UnitsMasterRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_UnitsMasterRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PayRoll_AttendanceProductionTypeMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnMatchText As Global.System.Data.DataColumn
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnAttendanceType As Global.System.Data.DataColumn
        
        Private columnPeriodType As Global.System.Data.DataColumn

        Private columnUnitID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_AttendanceProductionTypeMaster"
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MatchTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMatchText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AttendanceTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttendanceType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PeriodTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeriodType
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_AttendanceProductionTypeMasterRow
            Get
                Return CType(Me.Rows(index),PayRoll_AttendanceProductionTypeMasterRow)
            End Get
        End Property
        
        Public Event PayRoll_AttendanceProductionTypeMasterRowChanging As PayRoll_AttendanceProductionTypeMasterRowChangeEventHandler
        
        Public Event PayRoll_AttendanceProductionTypeMasterRowChanged As PayRoll_AttendanceProductionTypeMasterRowChangeEventHandler
        
        Public Event PayRoll_AttendanceProductionTypeMasterRowDeleting As PayRoll_AttendanceProductionTypeMasterRowChangeEventHandler
        
        Public Event PayRoll_AttendanceProductionTypeMasterRowDeleted As PayRoll_AttendanceProductionTypeMasterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_AttendanceProductionTypeMasterRow(ByVal row As PayRoll_AttendanceProductionTypeMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_AttendanceProductionTypeMasterRow(ByVal Name As String, ByVal MatchText As String, ByVal ParentID As Integer, ByVal AttendanceType As Integer, ByVal PeriodType As String, ByVal UnitID As Integer) As PayRoll_AttendanceProductionTypeMasterRow
            Dim rowPayRoll_AttendanceProductionTypeMasterRow As PayRoll_AttendanceProductionTypeMasterRow = CType(Me.NewRow,PayRoll_AttendanceProductionTypeMasterRow)
            rowPayRoll_AttendanceProductionTypeMasterRow.Name = Name
            rowPayRoll_AttendanceProductionTypeMasterRow.MatchText = MatchText
            rowPayRoll_AttendanceProductionTypeMasterRow.ParentID = ParentID
            rowPayRoll_AttendanceProductionTypeMasterRow.AttendanceType = AttendanceType
            rowPayRoll_AttendanceProductionTypeMasterRow.PeriodType = PeriodType
            rowPayRoll_AttendanceProductionTypeMasterRow.UnitID = UnitID
            Me.Rows.Add(rowPayRoll_AttendanceProductionTypeMasterRow)
            Return rowPayRoll_AttendanceProductionTypeMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_AttendanceProductionTypeMasterRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_AttendanceProductionTypeMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_AttendanceProductionTypeMasterDataTable = CType(MyBase.Clone,PayRoll_AttendanceProductionTypeMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_AttendanceProductionTypeMasterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnMatchText = MyBase.Columns("MatchText")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnAttendanceType = MyBase.Columns("AttendanceType")
            Me.columnPeriodType = MyBase.Columns("PeriodType")
            Me.columnUnitID = MyBase.Columns("UnitID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnMatchText = New Global.System.Data.DataColumn("MatchText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMatchText)
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentID)
            Me.columnAttendanceType = New Global.System.Data.DataColumn("AttendanceType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendanceType)
            Me.columnPeriodType = New Global.System.Data.DataColumn("PeriodType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriodType)
            Me.columnUnitID = New Global.System.Data.DataColumn("UnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnName.MaxLength = 254
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_AttendanceProductionTypeMasterRow() As PayRoll_AttendanceProductionTypeMasterRow
            Return CType(Me.NewRow,PayRoll_AttendanceProductionTypeMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_AttendanceProductionTypeMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_AttendanceProductionTypeMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_AttendanceProductionTypeMasterRowChanged(Me, New PayRoll_AttendanceProductionTypeMasterRowChangeEvent(CType(e.Row,PayRoll_AttendanceProductionTypeMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_AttendanceProductionTypeMasterRowChanging(Me, New PayRoll_AttendanceProductionTypeMasterRowChangeEvent(CType(e.Row,PayRoll_AttendanceProductionTypeMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_AttendanceProductionTypeMasterRowDeleted(Me, New PayRoll_AttendanceProductionTypeMasterRowChangeEvent(CType(e.Row,PayRoll_AttendanceProductionTypeMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_AttendanceProductionTypeMasterRowDeleting(Me, New PayRoll_AttendanceProductionTypeMasterRowChangeEvent(CType(e.Row,PayRoll_AttendanceProductionTypeMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_AttendanceProductionTypeMasterRow(ByVal row As PayRoll_AttendanceProductionTypeMasterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            sequence.Items.Add(New Global.System.Xml.Schema.XmlSchemaAny())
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
    Public Class PayRoll_UnitsMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnSymbol As Global.System.Data.DataColumn
        
        Private columnMatchText As Global.System.Data.DataColumn
        
        Private columnOriginalSymbol As Global.System.Data.DataColumn
        
        Private columnMatchSymbol As Global.System.Data.DataColumn
        
        Private columnReservedName As Global.System.Data.DataColumn
        
        Private columnDecimalPlaces As Global.System.Data.DataColumn
        
        Private columnIsSimpleUnit As Global.System.Data.DataColumn
        
        Private columnBaseUnits As Global.System.Data.DataColumn
        
        Private columnConversion As Global.System.Data.DataColumn
        
        Private columnAdditionalUnits As Global.System.Data.DataColumn
        
        Private columnBaseUnitID As Global.System.Data.DataColumn
        
        Private columnAdditionalUnitID As Global.System.Data.DataColumn
        
        Private columnAlterID As Global.System.Data.DataColumn
        
        Private columnRemoteID As Global.System.Data.DataColumn
        
        Private columnModifiedDateTime As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_UnitsMaster"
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MatchTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMatchText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OriginalSymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOriginalSymbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MatchSymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMatchSymbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReservedNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReservedName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DecimalPlacesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecimalPlaces
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsSimpleUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSimpleUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BaseUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConversionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConversion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdditionalUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionalUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BaseUnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseUnitID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdditionalUnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionalUnitID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlterIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlterID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemoteIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemoteID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModifiedDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModifiedDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_UnitsMasterRow
            Get
                Return CType(Me.Rows(index),PayRoll_UnitsMasterRow)
            End Get
        End Property
        
        Public Event PayRoll_UnitsMasterRowChanging As PayRoll_UnitsMasterRowChangeEventHandler
        
        Public Event PayRoll_UnitsMasterRowChanged As PayRoll_UnitsMasterRowChangeEventHandler
        
        Public Event PayRoll_UnitsMasterRowDeleting As PayRoll_UnitsMasterRowChangeEventHandler
        
        Public Event PayRoll_UnitsMasterRowDeleted As PayRoll_UnitsMasterRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_UnitsMasterRow(ByVal row As PayRoll_UnitsMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_UnitsMasterRow(ByVal Symbol As String, ByVal MatchText As String, ByVal OriginalSymbol As String, ByVal MatchSymbol As String, ByVal ReservedName As String, ByVal DecimalPlaces As Short, ByVal IsSimpleUnit As Boolean, ByVal BaseUnits As String, ByVal Conversion As Double, ByVal AdditionalUnits As String, ByVal BaseUnitID As Integer, ByVal AdditionalUnitID As Integer, ByVal AlterID As Integer, ByVal RemoteID As String, ByVal ModifiedDateTime As Date, ByVal UserID As Integer) As PayRoll_UnitsMasterRow
            Dim rowPayRoll_UnitsMasterRow As PayRoll_UnitsMasterRow = CType(Me.NewRow,PayRoll_UnitsMasterRow)
            rowPayRoll_UnitsMasterRow.Symbol = Symbol
            rowPayRoll_UnitsMasterRow.MatchText = MatchText
            rowPayRoll_UnitsMasterRow.OriginalSymbol = OriginalSymbol
            rowPayRoll_UnitsMasterRow.MatchSymbol = MatchSymbol
            rowPayRoll_UnitsMasterRow.ReservedName = ReservedName
            rowPayRoll_UnitsMasterRow.DecimalPlaces = DecimalPlaces
            rowPayRoll_UnitsMasterRow.IsSimpleUnit = IsSimpleUnit
            rowPayRoll_UnitsMasterRow.BaseUnits = BaseUnits
            rowPayRoll_UnitsMasterRow.Conversion = Conversion
            rowPayRoll_UnitsMasterRow.AdditionalUnits = AdditionalUnits
            rowPayRoll_UnitsMasterRow.BaseUnitID = BaseUnitID
            rowPayRoll_UnitsMasterRow.AdditionalUnitID = AdditionalUnitID
            rowPayRoll_UnitsMasterRow.AlterID = AlterID
            rowPayRoll_UnitsMasterRow.RemoteID = RemoteID
            rowPayRoll_UnitsMasterRow.ModifiedDateTime = ModifiedDateTime
            rowPayRoll_UnitsMasterRow.UserID = UserID
            Me.Rows.Add(rowPayRoll_UnitsMasterRow)
            Return rowPayRoll_UnitsMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_UnitsMasterRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_UnitsMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_UnitsMasterDataTable = CType(MyBase.Clone,PayRoll_UnitsMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_UnitsMasterDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnSymbol = MyBase.Columns("Symbol")
            Me.columnMatchText = MyBase.Columns("MatchText")
            Me.columnOriginalSymbol = MyBase.Columns("OriginalSymbol")
            Me.columnMatchSymbol = MyBase.Columns("MatchSymbol")
            Me.columnReservedName = MyBase.Columns("ReservedName")
            Me.columnDecimalPlaces = MyBase.Columns("DecimalPlaces")
            Me.columnIsSimpleUnit = MyBase.Columns("IsSimpleUnit")
            Me.columnBaseUnits = MyBase.Columns("BaseUnits")
            Me.columnConversion = MyBase.Columns("Conversion")
            Me.columnAdditionalUnits = MyBase.Columns("AdditionalUnits")
            Me.columnBaseUnitID = MyBase.Columns("BaseUnitID")
            Me.columnAdditionalUnitID = MyBase.Columns("AdditionalUnitID")
            Me.columnAlterID = MyBase.Columns("AlterID")
            Me.columnRemoteID = MyBase.Columns("RemoteID")
            Me.columnModifiedDateTime = MyBase.Columns("ModifiedDateTime")
            Me.columnUserID = MyBase.Columns("UserID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnID)
            Me.columnSymbol = New Global.System.Data.DataColumn("Symbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSymbol)
            Me.columnMatchText = New Global.System.Data.DataColumn("MatchText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMatchText)
            Me.columnOriginalSymbol = New Global.System.Data.DataColumn("OriginalSymbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOriginalSymbol)
            Me.columnMatchSymbol = New Global.System.Data.DataColumn("MatchSymbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMatchSymbol)
            Me.columnReservedName = New Global.System.Data.DataColumn("ReservedName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReservedName)
            Me.columnDecimalPlaces = New Global.System.Data.DataColumn("DecimalPlaces", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecimalPlaces)
            Me.columnIsSimpleUnit = New Global.System.Data.DataColumn("IsSimpleUnit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSimpleUnit)
            Me.columnBaseUnits = New Global.System.Data.DataColumn("BaseUnits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseUnits)
            Me.columnConversion = New Global.System.Data.DataColumn("Conversion", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConversion)
            Me.columnAdditionalUnits = New Global.System.Data.DataColumn("AdditionalUnits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdditionalUnits)
            Me.columnBaseUnitID = New Global.System.Data.DataColumn("BaseUnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseUnitID)
            Me.columnAdditionalUnitID = New Global.System.Data.DataColumn("AdditionalUnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdditionalUnitID)
            Me.columnAlterID = New Global.System.Data.DataColumn("AlterID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlterID)
            Me.columnRemoteID = New Global.System.Data.DataColumn("RemoteID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemoteID)
            Me.columnModifiedDateTime = New Global.System.Data.DataColumn("ModifiedDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedDateTime)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnSymbol.MaxLength = 254
            Me.columnMatchText.MaxLength = 254
            Me.columnOriginalSymbol.MaxLength = 254
            Me.columnMatchSymbol.MaxLength = 254
            Me.columnReservedName.MaxLength = 254
            Me.columnBaseUnits.MaxLength = 254
            Me.columnAdditionalUnits.MaxLength = 254
            Me.columnRemoteID.MaxLength = 254
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_UnitsMasterRow() As PayRoll_UnitsMasterRow
            Return CType(Me.NewRow,PayRoll_UnitsMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_UnitsMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_UnitsMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_UnitsMasterRowChanged(Me, New PayRoll_UnitsMasterRowChangeEvent(CType(e.Row,PayRoll_UnitsMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_UnitsMasterRowChanging(Me, New PayRoll_UnitsMasterRowChangeEvent(CType(e.Row,PayRoll_UnitsMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_UnitsMasterRowDeleted(Me, New PayRoll_UnitsMasterRowChangeEvent(CType(e.Row,PayRoll_UnitsMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_UnitsMasterRowDeleting(Me, New PayRoll_UnitsMasterRowChangeEvent(CType(e.Row,PayRoll_UnitsMasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_UnitsMasterRow(ByVal row As PayRoll_UnitsMasterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            sequence.Items.Add(New Global.System.Xml.Schema.XmlSchemaAny())
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_AttendanceProductionTypeMasterRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_AttendanceProductionTypeMaster As PayRoll_AttendanceProductionTypeMasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_AttendanceProductionTypeMaster = CType(Me.Table,PayRoll_AttendanceProductionTypeMasterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_AttendanceProductionTypeMaster.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_AttendanceProductionTypeMaster.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tablePayRoll_AttendanceProductionTypeMaster.NameColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_AttendanceProductionTypeMaster.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MatchText() As String
            Get
                Return CType(Me(Me.tablePayRoll_AttendanceProductionTypeMaster.MatchTextColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_AttendanceProductionTypeMaster.MatchTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_AttendanceProductionTypeMaster.ParentIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_AttendanceProductionTypeMaster.ParentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttendanceType() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_AttendanceProductionTypeMaster.AttendanceTypeColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_AttendanceProductionTypeMaster.AttendanceTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PeriodType() As String
            Get
                Return CType(Me(Me.tablePayRoll_AttendanceProductionTypeMaster.PeriodTypeColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_AttendanceProductionTypeMaster.PeriodTypeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_AttendanceProductionTypeMaster.UnitIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_AttendanceProductionTypeMaster.UnitIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_AttendanceProductionTypeMaster.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tablePayRoll_AttendanceProductionTypeMaster.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatchTextNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_AttendanceProductionTypeMaster.MatchTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatchTextNull()
            Me(Me.tablePayRoll_AttendanceProductionTypeMaster.MatchTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_AttendanceProductionTypeMaster.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentIDNull()
            Me(Me.tablePayRoll_AttendanceProductionTypeMaster.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttendanceTypeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_AttendanceProductionTypeMaster.AttendanceTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttendanceTypeNull()
            Me(Me.tablePayRoll_AttendanceProductionTypeMaster.AttendanceTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPeriodTypeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_AttendanceProductionTypeMaster.PeriodTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPeriodTypeNull()
            Me(Me.tablePayRoll_AttendanceProductionTypeMaster.PeriodTypeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_AttendanceProductionTypeMaster.UnitIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitIDNull()
            Me(Me.tablePayRoll_AttendanceProductionTypeMaster.UnitIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_UnitsMasterRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_UnitsMaster As PayRoll_UnitsMasterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_UnitsMaster = CType(Me.Table,PayRoll_UnitsMasterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.SymbolColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.SymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MatchText() As String
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.MatchTextColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.MatchTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OriginalSymbol() As String
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.OriginalSymbolColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.OriginalSymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MatchSymbol() As String
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.MatchSymbolColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.MatchSymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReservedName() As String
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.ReservedNameColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.ReservedNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DecimalPlaces() As Short
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.DecimalPlacesColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.DecimalPlacesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsSimpleUnit() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.IsSimpleUnitColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.IsSimpleUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BaseUnits() As String
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.BaseUnitsColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.BaseUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Conversion() As Double
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.ConversionColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.ConversionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdditionalUnits() As String
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.AdditionalUnitsColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.AdditionalUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BaseUnitID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.BaseUnitIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.BaseUnitIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdditionalUnitID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.AdditionalUnitIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.AdditionalUnitIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlterID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.AlterIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.AlterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemoteID() As String
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.RemoteIDColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.RemoteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModifiedDateTime() As Date
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.ModifiedDateTimeColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.ModifiedDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_UnitsMaster.UserIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_UnitsMaster.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.SymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolNull()
            Me(Me.tablePayRoll_UnitsMaster.SymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatchTextNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.MatchTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatchTextNull()
            Me(Me.tablePayRoll_UnitsMaster.MatchTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOriginalSymbolNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.OriginalSymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOriginalSymbolNull()
            Me(Me.tablePayRoll_UnitsMaster.OriginalSymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatchSymbolNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.MatchSymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatchSymbolNull()
            Me(Me.tablePayRoll_UnitsMaster.MatchSymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReservedNameNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.ReservedNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReservedNameNull()
            Me(Me.tablePayRoll_UnitsMaster.ReservedNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDecimalPlacesNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.DecimalPlacesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDecimalPlacesNull()
            Me(Me.tablePayRoll_UnitsMaster.DecimalPlacesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsSimpleUnitNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.IsSimpleUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsSimpleUnitNull()
            Me(Me.tablePayRoll_UnitsMaster.IsSimpleUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseUnitsNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.BaseUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseUnitsNull()
            Me(Me.tablePayRoll_UnitsMaster.BaseUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConversionNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.ConversionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConversionNull()
            Me(Me.tablePayRoll_UnitsMaster.ConversionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdditionalUnitsNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.AdditionalUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdditionalUnitsNull()
            Me(Me.tablePayRoll_UnitsMaster.AdditionalUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.BaseUnitIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseUnitIDNull()
            Me(Me.tablePayRoll_UnitsMaster.BaseUnitIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdditionalUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.AdditionalUnitIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdditionalUnitIDNull()
            Me(Me.tablePayRoll_UnitsMaster.AdditionalUnitIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlterIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.AlterIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlterIDNull()
            Me(Me.tablePayRoll_UnitsMaster.AlterIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemoteIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.RemoteIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemoteIDNull()
            Me(Me.tablePayRoll_UnitsMaster.RemoteIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModifiedDateTimeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.ModifiedDateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModifiedDateTimeNull()
            Me(Me.tablePayRoll_UnitsMaster.ModifiedDateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_UnitsMaster.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tablePayRoll_UnitsMaster.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_AttendanceProductionTypeMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_AttendanceProductionTypeMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_AttendanceProductionTypeMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_AttendanceProductionTypeMasterRow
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
    Public Class PayRoll_UnitsMasterRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_UnitsMasterRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_UnitsMasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_UnitsMasterRow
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
