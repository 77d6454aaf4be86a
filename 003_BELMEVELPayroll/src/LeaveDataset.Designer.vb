'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("LeaveDataset"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class LeaveDataset
    Inherits Global.System.Data.DataSet
    
    Private tablePayRoll_NewLeaveMasterTable As PayRoll_NewLeaveMasterTableDataTable
    
    Private tablePayRoll_LeaveFinancialRegisterTable As PayRoll_LeaveFinancialRegisterTableDataTable
    
    Private tablePayRoll_LeaveEncashmentTable As PayRoll_LeaveEncashmentTableDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("PayRoll_NewLeaveMasterTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_NewLeaveMasterTableDataTable(ds.Tables("PayRoll_NewLeaveMasterTable")))
            End If
            If (Not (ds.Tables("PayRoll_LeaveFinancialRegisterTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_LeaveFinancialRegisterTableDataTable(ds.Tables("PayRoll_LeaveFinancialRegisterTable")))
            End If
            If (Not (ds.Tables("PayRoll_LeaveEncashmentTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_LeaveEncashmentTableDataTable(ds.Tables("PayRoll_LeaveEncashmentTable")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PayRoll_NewLeaveMasterTable() As PayRoll_NewLeaveMasterTableDataTable
        Get
            Return Me.tablePayRoll_NewLeaveMasterTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PayRoll_LeaveFinancialRegisterTable() As PayRoll_LeaveFinancialRegisterTableDataTable
        Get
            Return Me.tablePayRoll_LeaveFinancialRegisterTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PayRoll_LeaveEncashmentTable() As PayRoll_LeaveEncashmentTableDataTable
        Get
            Return Me.tablePayRoll_LeaveEncashmentTable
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
        Dim cln As LeaveDataset = CType(MyBase.Clone,LeaveDataset)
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
            If (Not (ds.Tables("PayRoll_NewLeaveMasterTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_NewLeaveMasterTableDataTable(ds.Tables("PayRoll_NewLeaveMasterTable")))
            End If
            If (Not (ds.Tables("PayRoll_LeaveFinancialRegisterTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_LeaveFinancialRegisterTableDataTable(ds.Tables("PayRoll_LeaveFinancialRegisterTable")))
            End If
            If (Not (ds.Tables("PayRoll_LeaveEncashmentTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_LeaveEncashmentTableDataTable(ds.Tables("PayRoll_LeaveEncashmentTable")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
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
        Me.tablePayRoll_NewLeaveMasterTable = CType(MyBase.Tables("PayRoll_NewLeaveMasterTable"),PayRoll_NewLeaveMasterTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayRoll_NewLeaveMasterTable) Is Nothing) Then
                Me.tablePayRoll_NewLeaveMasterTable.InitVars
            End If
        End If
        Me.tablePayRoll_LeaveFinancialRegisterTable = CType(MyBase.Tables("PayRoll_LeaveFinancialRegisterTable"),PayRoll_LeaveFinancialRegisterTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayRoll_LeaveFinancialRegisterTable) Is Nothing) Then
                Me.tablePayRoll_LeaveFinancialRegisterTable.InitVars
            End If
        End If
        Me.tablePayRoll_LeaveEncashmentTable = CType(MyBase.Tables("PayRoll_LeaveEncashmentTable"),PayRoll_LeaveEncashmentTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayRoll_LeaveEncashmentTable) Is Nothing) Then
                Me.tablePayRoll_LeaveEncashmentTable.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "LeaveDataset"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/LeaveDataset.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePayRoll_NewLeaveMasterTable = New PayRoll_NewLeaveMasterTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_NewLeaveMasterTable)
        Me.tablePayRoll_LeaveFinancialRegisterTable = New PayRoll_LeaveFinancialRegisterTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_LeaveFinancialRegisterTable)
        Me.tablePayRoll_LeaveEncashmentTable = New PayRoll_LeaveEncashmentTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_LeaveEncashmentTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_NewLeaveMasterTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_LeaveFinancialRegisterTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_LeaveEncashmentTable() As Boolean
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
        Dim ds As LeaveDataset = New LeaveDataset()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_NewLeaveMasterTableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnMatchText As Global.System.Data.DataColumn
        
        Private columnEncashment As Global.System.Data.DataColumn
        
        Private columnCarryForward As Global.System.Data.DataColumn
        
        Private columnHalfDay As Global.System.Data.DataColumn
        
        Private columnMinimumLeave As Global.System.Data.DataColumn
        
        Private columnMaximumLeave As Global.System.Data.DataColumn
        
        Private columnMaxEncashment As Global.System.Data.DataColumn
        
        Private columnMaxCarryForward As Global.System.Data.DataColumn
        
        Private columnAddRate As Global.System.Data.DataColumn
        
        Private columnAlterID As Global.System.Data.DataColumn
        
        Private columnRemoteID As Global.System.Data.DataColumn
        
        Private columnModifiedDateTime As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_NewLeaveMasterTable"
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
        Public ReadOnly Property EncashmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEncashment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CarryForwardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCarryForward
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HalfDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHalfDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinimumLeaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinimumLeave
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaximumLeaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaximumLeave
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxEncashmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxEncashment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxCarryForwardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxCarryForward
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddRate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_NewLeaveMasterTableRow
            Get
                Return CType(Me.Rows(index),PayRoll_NewLeaveMasterTableRow)
            End Get
        End Property
        
        Public Event PayRoll_NewLeaveMasterTableRowChanging As PayRoll_NewLeaveMasterTableRowChangeEventHandler
        
        Public Event PayRoll_NewLeaveMasterTableRowChanged As PayRoll_NewLeaveMasterTableRowChangeEventHandler
        
        Public Event PayRoll_NewLeaveMasterTableRowDeleting As PayRoll_NewLeaveMasterTableRowChangeEventHandler
        
        Public Event PayRoll_NewLeaveMasterTableRowDeleted As PayRoll_NewLeaveMasterTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_NewLeaveMasterTableRow(ByVal row As PayRoll_NewLeaveMasterTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_NewLeaveMasterTableRow(ByVal Name As String, ByVal MatchText As String, ByVal Encashment As Boolean, ByVal CarryForward As Boolean, ByVal HalfDay As Boolean, ByVal MinimumLeave As Double, ByVal MaximumLeave As Double, ByVal MaxEncashment As Double, ByVal MaxCarryForward As Double, ByVal AddRate As Double, ByVal AlterID As Integer, ByVal RemoteID As String, ByVal ModifiedDateTime As Date, ByVal UserID As Integer) As PayRoll_NewLeaveMasterTableRow
            Dim rowPayRoll_NewLeaveMasterTableRow As PayRoll_NewLeaveMasterTableRow = CType(Me.NewRow,PayRoll_NewLeaveMasterTableRow)
            rowPayRoll_NewLeaveMasterTableRow.Name = Name
            rowPayRoll_NewLeaveMasterTableRow.MatchText = MatchText
            rowPayRoll_NewLeaveMasterTableRow.Encashment = Encashment
            rowPayRoll_NewLeaveMasterTableRow.CarryForward = CarryForward
            rowPayRoll_NewLeaveMasterTableRow.HalfDay = HalfDay
            rowPayRoll_NewLeaveMasterTableRow.MinimumLeave = MinimumLeave
            rowPayRoll_NewLeaveMasterTableRow.MaximumLeave = MaximumLeave
            rowPayRoll_NewLeaveMasterTableRow.MaxEncashment = MaxEncashment
            rowPayRoll_NewLeaveMasterTableRow.MaxCarryForward = MaxCarryForward
            rowPayRoll_NewLeaveMasterTableRow.AddRate = AddRate
            rowPayRoll_NewLeaveMasterTableRow.AlterID = AlterID
            rowPayRoll_NewLeaveMasterTableRow.RemoteID = RemoteID
            rowPayRoll_NewLeaveMasterTableRow.ModifiedDateTime = ModifiedDateTime
            rowPayRoll_NewLeaveMasterTableRow.UserID = UserID
            Me.Rows.Add(rowPayRoll_NewLeaveMasterTableRow)
            Return rowPayRoll_NewLeaveMasterTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_NewLeaveMasterTableRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_NewLeaveMasterTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_NewLeaveMasterTableDataTable = CType(MyBase.Clone,PayRoll_NewLeaveMasterTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_NewLeaveMasterTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnMatchText = MyBase.Columns("MatchText")
            Me.columnEncashment = MyBase.Columns("Encashment")
            Me.columnCarryForward = MyBase.Columns("CarryForward")
            Me.columnHalfDay = MyBase.Columns("HalfDay")
            Me.columnMinimumLeave = MyBase.Columns("MinimumLeave")
            Me.columnMaximumLeave = MyBase.Columns("MaximumLeave")
            Me.columnMaxEncashment = MyBase.Columns("MaxEncashment")
            Me.columnMaxCarryForward = MyBase.Columns("MaxCarryForward")
            Me.columnAddRate = MyBase.Columns("AddRate")
            Me.columnAlterID = MyBase.Columns("AlterID")
            Me.columnRemoteID = MyBase.Columns("RemoteID")
            Me.columnModifiedDateTime = MyBase.Columns("ModifiedDateTime")
            Me.columnUserID = MyBase.Columns("UserID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnMatchText = New Global.System.Data.DataColumn("MatchText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMatchText)
            Me.columnEncashment = New Global.System.Data.DataColumn("Encashment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEncashment)
            Me.columnCarryForward = New Global.System.Data.DataColumn("CarryForward", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarryForward)
            Me.columnHalfDay = New Global.System.Data.DataColumn("HalfDay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHalfDay)
            Me.columnMinimumLeave = New Global.System.Data.DataColumn("MinimumLeave", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinimumLeave)
            Me.columnMaximumLeave = New Global.System.Data.DataColumn("MaximumLeave", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaximumLeave)
            Me.columnMaxEncashment = New Global.System.Data.DataColumn("MaxEncashment", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxEncashment)
            Me.columnMaxCarryForward = New Global.System.Data.DataColumn("MaxCarryForward", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxCarryForward)
            Me.columnAddRate = New Global.System.Data.DataColumn("AddRate", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddRate)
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
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnName.MaxLength = 40
            Me.columnMatchText.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_NewLeaveMasterTableRow() As PayRoll_NewLeaveMasterTableRow
            Return CType(Me.NewRow,PayRoll_NewLeaveMasterTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_NewLeaveMasterTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_NewLeaveMasterTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_NewLeaveMasterTableRowChanged(Me, New PayRoll_NewLeaveMasterTableRowChangeEvent(CType(e.Row,PayRoll_NewLeaveMasterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_NewLeaveMasterTableRowChanging(Me, New PayRoll_NewLeaveMasterTableRowChangeEvent(CType(e.Row,PayRoll_NewLeaveMasterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_NewLeaveMasterTableRowDeleted(Me, New PayRoll_NewLeaveMasterTableRowChangeEvent(CType(e.Row,PayRoll_NewLeaveMasterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_NewLeaveMasterTableRowDeleting(Me, New PayRoll_NewLeaveMasterTableRowChangeEvent(CType(e.Row,PayRoll_NewLeaveMasterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_NewLeaveMasterTableRow(ByVal row As PayRoll_NewLeaveMasterTableRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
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
            attribute1.FixedValue = "http://www.tempuri.org/LeaveDataset.xsd"
            type.Attributes.Add(attribute1)
            type.Particle = sequence
            Dim ds As LeaveDataset = New LeaveDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If Not xs.Contains(dsSchema.TargetNamespace) Then
                xs.Add(dsSchema)
            End If
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_LeaveFinancialRegisterTableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnEmpID As Global.System.Data.DataColumn
        
        Private columnEmpClassDetailID As Global.System.Data.DataColumn
        
        Private columnLeaveID As Global.System.Data.DataColumn
        
        Private columnMaximumLeave As Global.System.Data.DataColumn
        
        Private columnCurrentMonth As Global.System.Data.DataColumn
        
        Private columnCurrentYear As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_LeaveFinancialRegisterTable"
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
        Public ReadOnly Property EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpClassDetailIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpClassDetailID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeaveIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaximumLeaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaximumLeave
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentYear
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_LeaveFinancialRegisterTableRow
            Get
                Return CType(Me.Rows(index),PayRoll_LeaveFinancialRegisterTableRow)
            End Get
        End Property
        
        Public Event PayRoll_LeaveFinancialRegisterTableRowChanging As PayRoll_LeaveFinancialRegisterTableRowChangeEventHandler
        
        Public Event PayRoll_LeaveFinancialRegisterTableRowChanged As PayRoll_LeaveFinancialRegisterTableRowChangeEventHandler
        
        Public Event PayRoll_LeaveFinancialRegisterTableRowDeleting As PayRoll_LeaveFinancialRegisterTableRowChangeEventHandler
        
        Public Event PayRoll_LeaveFinancialRegisterTableRowDeleted As PayRoll_LeaveFinancialRegisterTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_LeaveFinancialRegisterTableRow(ByVal row As PayRoll_LeaveFinancialRegisterTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_LeaveFinancialRegisterTableRow(ByVal EmpID As Short, ByVal EmpClassDetailID As Integer, ByVal LeaveID As Short, ByVal MaximumLeave As Double, ByVal CurrentMonth As Short, ByVal CurrentYear As Short) As PayRoll_LeaveFinancialRegisterTableRow
            Dim rowPayRoll_LeaveFinancialRegisterTableRow As PayRoll_LeaveFinancialRegisterTableRow = CType(Me.NewRow,PayRoll_LeaveFinancialRegisterTableRow)
            rowPayRoll_LeaveFinancialRegisterTableRow.EmpID = EmpID
            rowPayRoll_LeaveFinancialRegisterTableRow.EmpClassDetailID = EmpClassDetailID
            rowPayRoll_LeaveFinancialRegisterTableRow.LeaveID = LeaveID
            rowPayRoll_LeaveFinancialRegisterTableRow.MaximumLeave = MaximumLeave
            rowPayRoll_LeaveFinancialRegisterTableRow.CurrentMonth = CurrentMonth
            rowPayRoll_LeaveFinancialRegisterTableRow.CurrentYear = CurrentYear
            Me.Rows.Add(rowPayRoll_LeaveFinancialRegisterTableRow)
            Return rowPayRoll_LeaveFinancialRegisterTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_LeaveFinancialRegisterTableRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_LeaveFinancialRegisterTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_LeaveFinancialRegisterTableDataTable = CType(MyBase.Clone,PayRoll_LeaveFinancialRegisterTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_LeaveFinancialRegisterTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnEmpID = MyBase.Columns("EmpID")
            Me.columnEmpClassDetailID = MyBase.Columns("EmpClassDetailID")
            Me.columnLeaveID = MyBase.Columns("LeaveID")
            Me.columnMaximumLeave = MyBase.Columns("MaximumLeave")
            Me.columnCurrentMonth = MyBase.Columns("CurrentMonth")
            Me.columnCurrentYear = MyBase.Columns("CurrentYear")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnEmpID = New Global.System.Data.DataColumn("EmpID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpID)
            Me.columnEmpClassDetailID = New Global.System.Data.DataColumn("EmpClassDetailID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpClassDetailID)
            Me.columnLeaveID = New Global.System.Data.DataColumn("LeaveID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveID)
            Me.columnMaximumLeave = New Global.System.Data.DataColumn("MaximumLeave", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaximumLeave)
            Me.columnCurrentMonth = New Global.System.Data.DataColumn("CurrentMonth", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentMonth)
            Me.columnCurrentYear = New Global.System.Data.DataColumn("CurrentYear", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentYear)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_LeaveFinancialRegisterTableRow() As PayRoll_LeaveFinancialRegisterTableRow
            Return CType(Me.NewRow,PayRoll_LeaveFinancialRegisterTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_LeaveFinancialRegisterTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_LeaveFinancialRegisterTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_LeaveFinancialRegisterTableRowChanged(Me, New PayRoll_LeaveFinancialRegisterTableRowChangeEvent(CType(e.Row,PayRoll_LeaveFinancialRegisterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_LeaveFinancialRegisterTableRowChanging(Me, New PayRoll_LeaveFinancialRegisterTableRowChangeEvent(CType(e.Row,PayRoll_LeaveFinancialRegisterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_LeaveFinancialRegisterTableRowDeleted(Me, New PayRoll_LeaveFinancialRegisterTableRowChangeEvent(CType(e.Row,PayRoll_LeaveFinancialRegisterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_LeaveFinancialRegisterTableRowDeleting(Me, New PayRoll_LeaveFinancialRegisterTableRowChangeEvent(CType(e.Row,PayRoll_LeaveFinancialRegisterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_LeaveFinancialRegisterTableRow(ByVal row As PayRoll_LeaveFinancialRegisterTableRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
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
            attribute1.FixedValue = "http://www.tempuri.org/LeaveDataset.xsd"
            type.Attributes.Add(attribute1)
            type.Particle = sequence
            Dim ds As LeaveDataset = New LeaveDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If Not xs.Contains(dsSchema.TargetNamespace) Then
                xs.Add(dsSchema)
            End If
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_LeaveEncashmentTableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnEmpID As Global.System.Data.DataColumn
        
        Private columnLeaveID As Global.System.Data.DataColumn
        
        Private columnNoOfLeaves As Global.System.Data.DataColumn
        
        Private columnEncashmentAmount As Global.System.Data.DataColumn
        
        Private columnIsEncashed As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_LeaveEncashmentTable"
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
        Public ReadOnly Property EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeaveIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoOfLeavesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoOfLeaves
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EncashmentAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEncashmentAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsEncashedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsEncashed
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_LeaveEncashmentTableRow
            Get
                Return CType(Me.Rows(index),PayRoll_LeaveEncashmentTableRow)
            End Get
        End Property
        
        Public Event PayRoll_LeaveEncashmentTableRowChanging As PayRoll_LeaveEncashmentTableRowChangeEventHandler
        
        Public Event PayRoll_LeaveEncashmentTableRowChanged As PayRoll_LeaveEncashmentTableRowChangeEventHandler
        
        Public Event PayRoll_LeaveEncashmentTableRowDeleting As PayRoll_LeaveEncashmentTableRowChangeEventHandler
        
        Public Event PayRoll_LeaveEncashmentTableRowDeleted As PayRoll_LeaveEncashmentTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_LeaveEncashmentTableRow(ByVal row As PayRoll_LeaveEncashmentTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_LeaveEncashmentTableRow(ByVal EmpID As Integer, ByVal LeaveID As Integer, ByVal NoOfLeaves As Decimal, ByVal EncashmentAmount As Decimal, ByVal IsEncashed As Boolean) As PayRoll_LeaveEncashmentTableRow
            Dim rowPayRoll_LeaveEncashmentTableRow As PayRoll_LeaveEncashmentTableRow = CType(Me.NewRow,PayRoll_LeaveEncashmentTableRow)
            rowPayRoll_LeaveEncashmentTableRow.EmpID = EmpID
            rowPayRoll_LeaveEncashmentTableRow.LeaveID = LeaveID
            rowPayRoll_LeaveEncashmentTableRow.NoOfLeaves = NoOfLeaves
            rowPayRoll_LeaveEncashmentTableRow.EncashmentAmount = EncashmentAmount
            rowPayRoll_LeaveEncashmentTableRow.IsEncashed = IsEncashed
            Me.Rows.Add(rowPayRoll_LeaveEncashmentTableRow)
            Return rowPayRoll_LeaveEncashmentTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_LeaveEncashmentTableRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_LeaveEncashmentTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_LeaveEncashmentTableDataTable = CType(MyBase.Clone,PayRoll_LeaveEncashmentTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_LeaveEncashmentTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnEmpID = MyBase.Columns("EmpID")
            Me.columnLeaveID = MyBase.Columns("LeaveID")
            Me.columnNoOfLeaves = MyBase.Columns("NoOfLeaves")
            Me.columnEncashmentAmount = MyBase.Columns("EncashmentAmount")
            Me.columnIsEncashed = MyBase.Columns("IsEncashed")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnEmpID = New Global.System.Data.DataColumn("EmpID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpID)
            Me.columnLeaveID = New Global.System.Data.DataColumn("LeaveID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveID)
            Me.columnNoOfLeaves = New Global.System.Data.DataColumn("NoOfLeaves", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoOfLeaves)
            Me.columnEncashmentAmount = New Global.System.Data.DataColumn("EncashmentAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEncashmentAmount)
            Me.columnIsEncashed = New Global.System.Data.DataColumn("IsEncashed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsEncashed)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_LeaveEncashmentTableRow() As PayRoll_LeaveEncashmentTableRow
            Return CType(Me.NewRow,PayRoll_LeaveEncashmentTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_LeaveEncashmentTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_LeaveEncashmentTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_LeaveEncashmentTableRowChanged(Me, New PayRoll_LeaveEncashmentTableRowChangeEvent(CType(e.Row,PayRoll_LeaveEncashmentTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_LeaveEncashmentTableRowChanging(Me, New PayRoll_LeaveEncashmentTableRowChangeEvent(CType(e.Row,PayRoll_LeaveEncashmentTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_LeaveEncashmentTableRowDeleted(Me, New PayRoll_LeaveEncashmentTableRowChangeEvent(CType(e.Row,PayRoll_LeaveEncashmentTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_LeaveEncashmentTableRowDeleting(Me, New PayRoll_LeaveEncashmentTableRowChangeEvent(CType(e.Row,PayRoll_LeaveEncashmentTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_LeaveEncashmentTableRow(ByVal row As PayRoll_LeaveEncashmentTableRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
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
            attribute1.FixedValue = "http://www.tempuri.org/LeaveDataset.xsd"
            type.Attributes.Add(attribute1)
            type.Particle = sequence
            Dim ds As LeaveDataset = New LeaveDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If Not xs.Contains(dsSchema.TargetNamespace) Then
                xs.Add(dsSchema)
            End If
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_NewLeaveMasterTableRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_NewLeaveMasterTable As PayRoll_NewLeaveMasterTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_NewLeaveMasterTable = CType(Me.Table,PayRoll_NewLeaveMasterTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.NameColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MatchText() As String
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.MatchTextColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.MatchTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Encashment() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.EncashmentColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.EncashmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CarryForward() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.CarryForwardColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.CarryForwardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HalfDay() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.HalfDayColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.HalfDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinimumLeave() As Double
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.MinimumLeaveColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.MinimumLeaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaximumLeave() As Double
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.MaximumLeaveColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.MaximumLeaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxEncashment() As Double
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.MaxEncashmentColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.MaxEncashmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxCarryForward() As Double
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.MaxCarryForwardColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.MaxCarryForwardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddRate() As Double
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.AddRateColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.AddRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlterID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.AlterIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.AlterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemoteID() As String
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.RemoteIDColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.RemoteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModifiedDateTime() As Date
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.ModifiedDateTimeColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.ModifiedDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_NewLeaveMasterTable.UserIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_NewLeaveMasterTable.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatchTextNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.MatchTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatchTextNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.MatchTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEncashmentNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.EncashmentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEncashmentNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.EncashmentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCarryForwardNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.CarryForwardColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCarryForwardNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.CarryForwardColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHalfDayNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.HalfDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHalfDayNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.HalfDayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinimumLeaveNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.MinimumLeaveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinimumLeaveNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.MinimumLeaveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaximumLeaveNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.MaximumLeaveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaximumLeaveNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.MaximumLeaveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxEncashmentNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.MaxEncashmentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxEncashmentNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.MaxEncashmentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxCarryForwardNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.MaxCarryForwardColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxCarryForwardNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.MaxCarryForwardColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddRateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.AddRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddRateNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.AddRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlterIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.AlterIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlterIDNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.AlterIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemoteIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.RemoteIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemoteIDNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.RemoteIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModifiedDateTimeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.ModifiedDateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModifiedDateTimeNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.ModifiedDateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_NewLeaveMasterTable.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tablePayRoll_NewLeaveMasterTable.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_LeaveFinancialRegisterTableRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_LeaveFinancialRegisterTable As PayRoll_LeaveFinancialRegisterTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_LeaveFinancialRegisterTable = CType(Me.Table,PayRoll_LeaveFinancialRegisterTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_LeaveFinancialRegisterTable.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveFinancialRegisterTable.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As Short
            Get
                Return CType(Me(Me.tablePayRoll_LeaveFinancialRegisterTable.EmpIDColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveFinancialRegisterTable.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpClassDetailID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_LeaveFinancialRegisterTable.EmpClassDetailIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveFinancialRegisterTable.EmpClassDetailIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeaveID() As Short
            Get
                Return CType(Me(Me.tablePayRoll_LeaveFinancialRegisterTable.LeaveIDColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveFinancialRegisterTable.LeaveIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaximumLeave() As Double
            Get
                Return CType(Me(Me.tablePayRoll_LeaveFinancialRegisterTable.MaximumLeaveColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveFinancialRegisterTable.MaximumLeaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentMonth() As Short
            Get
                Return CType(Me(Me.tablePayRoll_LeaveFinancialRegisterTable.CurrentMonthColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveFinancialRegisterTable.CurrentMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentYear() As Short
            Get
                Return CType(Me(Me.tablePayRoll_LeaveFinancialRegisterTable.CurrentYearColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveFinancialRegisterTable.CurrentYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveFinancialRegisterTable.EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIDNull()
            Me(Me.tablePayRoll_LeaveFinancialRegisterTable.EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpClassDetailIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveFinancialRegisterTable.EmpClassDetailIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpClassDetailIDNull()
            Me(Me.tablePayRoll_LeaveFinancialRegisterTable.EmpClassDetailIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeaveIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveFinancialRegisterTable.LeaveIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeaveIDNull()
            Me(Me.tablePayRoll_LeaveFinancialRegisterTable.LeaveIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaximumLeaveNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveFinancialRegisterTable.MaximumLeaveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaximumLeaveNull()
            Me(Me.tablePayRoll_LeaveFinancialRegisterTable.MaximumLeaveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentMonthNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveFinancialRegisterTable.CurrentMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentMonthNull()
            Me(Me.tablePayRoll_LeaveFinancialRegisterTable.CurrentMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentYearNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveFinancialRegisterTable.CurrentYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentYearNull()
            Me(Me.tablePayRoll_LeaveFinancialRegisterTable.CurrentYearColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_LeaveEncashmentTableRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_LeaveEncashmentTable As PayRoll_LeaveEncashmentTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_LeaveEncashmentTable = CType(Me.Table,PayRoll_LeaveEncashmentTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_LeaveEncashmentTable.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveEncashmentTable.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_LeaveEncashmentTable.EmpIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveEncashmentTable.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeaveID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_LeaveEncashmentTable.LeaveIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveEncashmentTable.LeaveIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoOfLeaves() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_LeaveEncashmentTable.NoOfLeavesColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveEncashmentTable.NoOfLeavesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EncashmentAmount() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_LeaveEncashmentTable.EncashmentAmountColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveEncashmentTable.EncashmentAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsEncashed() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_LeaveEncashmentTable.IsEncashedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_LeaveEncashmentTable.IsEncashedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveEncashmentTable.EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIDNull()
            Me(Me.tablePayRoll_LeaveEncashmentTable.EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeaveIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveEncashmentTable.LeaveIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeaveIDNull()
            Me(Me.tablePayRoll_LeaveEncashmentTable.LeaveIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoOfLeavesNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveEncashmentTable.NoOfLeavesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoOfLeavesNull()
            Me(Me.tablePayRoll_LeaveEncashmentTable.NoOfLeavesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEncashmentAmountNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveEncashmentTable.EncashmentAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEncashmentAmountNull()
            Me(Me.tablePayRoll_LeaveEncashmentTable.EncashmentAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsEncashedNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_LeaveEncashmentTable.IsEncashedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsEncashedNull()
            Me(Me.tablePayRoll_LeaveEncashmentTable.IsEncashedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_NewLeaveMasterTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_NewLeaveMasterTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_NewLeaveMasterTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_NewLeaveMasterTableRow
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
    Public Class PayRoll_LeaveFinancialRegisterTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_LeaveFinancialRegisterTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_LeaveFinancialRegisterTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_LeaveFinancialRegisterTableRow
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
    Public Class PayRoll_LeaveEncashmentTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_LeaveEncashmentTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_LeaveEncashmentTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_LeaveEncashmentTableRow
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
    
    Public Delegate Sub PayRoll_LeaveEncashmentTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_LeaveEncashmentTableRowChangeEvent)
    
    Public Delegate Sub PayRoll_LeaveFinancialRegisterTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_LeaveFinancialRegisterTableRowChangeEvent)
    
    Public Delegate Sub PayRoll_NewLeaveMasterTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_NewLeaveMasterTableRowChangeEvent)
End Class
