'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("AttendanceLedgerDataset"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class AttendanceLedgerDataset
    Inherits Global.System.Data.DataSet
    
    Private tablePayRoll_DailyAttendanceDetailsTable As PayRoll_DailyAttendanceDetailsTableDataTable
    
    Private tablePayRoll_DailyAttendanceTable As PayRoll_DailyAttendanceTableDataTable
    
    Private tablePayRoll_EmployeeMasterTable As PayRoll_EmployeeMasterTableDataTable
    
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
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("PayRoll_DailyAttendanceDetailsTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_DailyAttendanceDetailsTableDataTable(ds.Tables("PayRoll_DailyAttendanceDetailsTable")))
            End If
            If (Not (ds.Tables("PayRoll_DailyAttendanceTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_DailyAttendanceTableDataTable(ds.Tables("PayRoll_DailyAttendanceTable")))
            End If
            If (Not (ds.Tables("PayRoll_EmployeeMasterTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_EmployeeMasterTableDataTable(ds.Tables("PayRoll_EmployeeMasterTable")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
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
    Public ReadOnly Property PayRoll_DailyAttendanceDetailsTable() As PayRoll_DailyAttendanceDetailsTableDataTable
        Get
            Return Me.tablePayRoll_DailyAttendanceDetailsTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PayRoll_DailyAttendanceTable() As PayRoll_DailyAttendanceTableDataTable
        Get
            Return Me.tablePayRoll_DailyAttendanceTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PayRoll_EmployeeMasterTable() As PayRoll_EmployeeMasterTableDataTable
        Get
            Return Me.tablePayRoll_EmployeeMasterTable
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
        Dim cln As AttendanceLedgerDataset = CType(MyBase.Clone,AttendanceLedgerDataset)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("PayRoll_DailyAttendanceDetailsTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_DailyAttendanceDetailsTableDataTable(ds.Tables("PayRoll_DailyAttendanceDetailsTable")))
            End If
            If (Not (ds.Tables("PayRoll_DailyAttendanceTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_DailyAttendanceTableDataTable(ds.Tables("PayRoll_DailyAttendanceTable")))
            End If
            If (Not (ds.Tables("PayRoll_EmployeeMasterTable")) Is Nothing) Then
                Me.Tables.Add(New PayRoll_EmployeeMasterTableDataTable(ds.Tables("PayRoll_EmployeeMasterTable")))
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
        Me.InitVars(True)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablePayRoll_DailyAttendanceDetailsTable = CType(MyBase.Tables("PayRoll_DailyAttendanceDetailsTable"),PayRoll_DailyAttendanceDetailsTableDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePayRoll_DailyAttendanceDetailsTable) Is Nothing) Then
                Me.tablePayRoll_DailyAttendanceDetailsTable.InitVars
            End If
        End If
        Me.tablePayRoll_DailyAttendanceTable = CType(MyBase.Tables("PayRoll_DailyAttendanceTable"),PayRoll_DailyAttendanceTableDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePayRoll_DailyAttendanceTable) Is Nothing) Then
                Me.tablePayRoll_DailyAttendanceTable.InitVars
            End If
        End If
        Me.tablePayRoll_EmployeeMasterTable = CType(MyBase.Tables("PayRoll_EmployeeMasterTable"),PayRoll_EmployeeMasterTableDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePayRoll_EmployeeMasterTable) Is Nothing) Then
                Me.tablePayRoll_EmployeeMasterTable.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "AttendanceLedgerDataset"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/AttendanceLedgerDataset.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePayRoll_DailyAttendanceDetailsTable = New PayRoll_DailyAttendanceDetailsTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_DailyAttendanceDetailsTable)
        Me.tablePayRoll_DailyAttendanceTable = New PayRoll_DailyAttendanceTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_DailyAttendanceTable)
        Me.tablePayRoll_EmployeeMasterTable = New PayRoll_EmployeeMasterTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_EmployeeMasterTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_DailyAttendanceDetailsTable() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_DailyAttendanceTable() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_EmployeeMasterTable() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As AttendanceLedgerDataset = New AttendanceLedgerDataset()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub PayRoll_DailyAttendanceDetailsTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_DailyAttendanceDetailsTableRowChangeEvent)
    
    Public Delegate Sub PayRoll_DailyAttendanceTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_DailyAttendanceTableRowChangeEvent)
    
    Public Delegate Sub PayRoll_EmployeeMasterTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_EmployeeMasterTableRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PayRoll_DailyAttendanceDetailsTableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnMarkType As Global.System.Data.DataColumn
        
        Private columnInTime As Global.System.Data.DataColumn
        
        Private columnOutTime As Global.System.Data.DataColumn
        
        Private columnOTHrs As Global.System.Data.DataColumn
        
        Private columnSlipHrs As Global.System.Data.DataColumn
        
        Private columnLeaveID As Global.System.Data.DataColumn
        
        Private columnIsHalfLeave As Global.System.Data.DataColumn
        
        Private columnIsHalfPresent As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnIsLocked As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_DailyAttendanceDetailsTable"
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
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MarkTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarkType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OTHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlipHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlipHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeaveIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsHalfLeaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsHalfLeave
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsHalfPresentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsHalfPresent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsLockedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsLocked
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_DailyAttendanceDetailsTableRow
            Get
                Return CType(Me.Rows(index),PayRoll_DailyAttendanceDetailsTableRow)
            End Get
        End Property
        
        Public Event PayRoll_DailyAttendanceDetailsTableRowChanging As PayRoll_DailyAttendanceDetailsTableRowChangeEventHandler
        
        Public Event PayRoll_DailyAttendanceDetailsTableRowChanged As PayRoll_DailyAttendanceDetailsTableRowChangeEventHandler
        
        Public Event PayRoll_DailyAttendanceDetailsTableRowDeleting As PayRoll_DailyAttendanceDetailsTableRowChangeEventHandler
        
        Public Event PayRoll_DailyAttendanceDetailsTableRowDeleted As PayRoll_DailyAttendanceDetailsTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_DailyAttendanceDetailsTableRow(ByVal row As PayRoll_DailyAttendanceDetailsTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_DailyAttendanceDetailsTableRow(ByVal ParentID As Integer, ByVal MarkType As Byte, ByVal InTime As Date, ByVal OutTime As Date, ByVal OTHrs As Single, ByVal SlipHrs As Double, ByVal LeaveID As Integer, ByVal IsHalfLeave As Boolean, ByVal IsHalfPresent As Boolean, ByVal Remarks As String, ByVal IsLocked As Boolean) As PayRoll_DailyAttendanceDetailsTableRow
            Dim rowPayRoll_DailyAttendanceDetailsTableRow As PayRoll_DailyAttendanceDetailsTableRow = CType(Me.NewRow,PayRoll_DailyAttendanceDetailsTableRow)
            rowPayRoll_DailyAttendanceDetailsTableRow.ParentID = ParentID
            rowPayRoll_DailyAttendanceDetailsTableRow.MarkType = MarkType
            rowPayRoll_DailyAttendanceDetailsTableRow.InTime = InTime
            rowPayRoll_DailyAttendanceDetailsTableRow.OutTime = OutTime
            rowPayRoll_DailyAttendanceDetailsTableRow.OTHrs = OTHrs
            rowPayRoll_DailyAttendanceDetailsTableRow.SlipHrs = SlipHrs
            rowPayRoll_DailyAttendanceDetailsTableRow.LeaveID = LeaveID
            rowPayRoll_DailyAttendanceDetailsTableRow.IsHalfLeave = IsHalfLeave
            rowPayRoll_DailyAttendanceDetailsTableRow.IsHalfPresent = IsHalfPresent
            rowPayRoll_DailyAttendanceDetailsTableRow.Remarks = Remarks
            rowPayRoll_DailyAttendanceDetailsTableRow.IsLocked = IsLocked
            Me.Rows.Add(rowPayRoll_DailyAttendanceDetailsTableRow)
            Return rowPayRoll_DailyAttendanceDetailsTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_DailyAttendanceDetailsTableRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_DailyAttendanceDetailsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_DailyAttendanceDetailsTableDataTable = CType(MyBase.Clone,PayRoll_DailyAttendanceDetailsTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_DailyAttendanceDetailsTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnMarkType = MyBase.Columns("MarkType")
            Me.columnInTime = MyBase.Columns("InTime")
            Me.columnOutTime = MyBase.Columns("OutTime")
            Me.columnOTHrs = MyBase.Columns("OTHrs")
            Me.columnSlipHrs = MyBase.Columns("SlipHrs")
            Me.columnLeaveID = MyBase.Columns("LeaveID")
            Me.columnIsHalfLeave = MyBase.Columns("IsHalfLeave")
            Me.columnIsHalfPresent = MyBase.Columns("IsHalfPresent")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnIsLocked = MyBase.Columns("IsLocked")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentID)
            Me.columnMarkType = New Global.System.Data.DataColumn("MarkType", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarkType)
            Me.columnInTime = New Global.System.Data.DataColumn("InTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInTime)
            Me.columnOutTime = New Global.System.Data.DataColumn("OutTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutTime)
            Me.columnOTHrs = New Global.System.Data.DataColumn("OTHrs", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHrs)
            Me.columnSlipHrs = New Global.System.Data.DataColumn("SlipHrs", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlipHrs)
            Me.columnLeaveID = New Global.System.Data.DataColumn("LeaveID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveID)
            Me.columnIsHalfLeave = New Global.System.Data.DataColumn("IsHalfLeave", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsHalfLeave)
            Me.columnIsHalfPresent = New Global.System.Data.DataColumn("IsHalfPresent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsHalfPresent)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnIsLocked = New Global.System.Data.DataColumn("IsLocked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsLocked)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("PayRoll_DailyAttendanceDetailsTableKey1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_DailyAttendanceDetailsTableRow() As PayRoll_DailyAttendanceDetailsTableRow
            Return CType(Me.NewRow,PayRoll_DailyAttendanceDetailsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_DailyAttendanceDetailsTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_DailyAttendanceDetailsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_DailyAttendanceDetailsTableRowChanged(Me, New PayRoll_DailyAttendanceDetailsTableRowChangeEvent(CType(e.Row,PayRoll_DailyAttendanceDetailsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_DailyAttendanceDetailsTableRowChanging(Me, New PayRoll_DailyAttendanceDetailsTableRowChangeEvent(CType(e.Row,PayRoll_DailyAttendanceDetailsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_DailyAttendanceDetailsTableRowDeleted(Me, New PayRoll_DailyAttendanceDetailsTableRowChangeEvent(CType(e.Row,PayRoll_DailyAttendanceDetailsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_DailyAttendanceDetailsTableRowDeleting(Me, New PayRoll_DailyAttendanceDetailsTableRowChangeEvent(CType(e.Row,PayRoll_DailyAttendanceDetailsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_DailyAttendanceDetailsTableRow(ByVal row As PayRoll_DailyAttendanceDetailsTableRow)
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
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PayRoll_DailyAttendanceTableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnCurrentDate As Global.System.Data.DataColumn
        
        Private columnEmpID As Global.System.Data.DataColumn
        
        Private columnResult As Global.System.Data.DataColumn
        
        Private columnLeaveID As Global.System.Data.DataColumn
        
        Private columnLateMark As Global.System.Data.DataColumn
        
        Private columnIsHalfDay As Global.System.Data.DataColumn
        
        Private columnHalfDayPresent As Global.System.Data.DataColumn
        
        Private columnHours_Diff As Global.System.Data.DataColumn
        
        Private columnMark As Global.System.Data.DataColumn
        
        Private columnRemark As Global.System.Data.DataColumn
        
        Private columnIsLocked As Global.System.Data.DataColumn
        
        Private columnTotalOT As Global.System.Data.DataColumn
        
        Private columnTotalSlipHrs As Global.System.Data.DataColumn
        
        Private columnIsProduction As Global.System.Data.DataColumn
        
        Private columnUnitID As Global.System.Data.DataColumn
        
        Private columnEmpClassDetailID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_DailyAttendanceTable"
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
        Public ReadOnly Property CurrentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ResultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResult
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeaveIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LateMarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLateMark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsHalfDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsHalfDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HalfDayPresentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHalfDayPresent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Hours_DiffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHours_Diff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsLockedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsLocked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalOT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalSlipHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSlipHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsProductionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsProduction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpClassDetailIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpClassDetailID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_DailyAttendanceTableRow
            Get
                Return CType(Me.Rows(index),PayRoll_DailyAttendanceTableRow)
            End Get
        End Property
        
        Public Event PayRoll_DailyAttendanceTableRowChanging As PayRoll_DailyAttendanceTableRowChangeEventHandler
        
        Public Event PayRoll_DailyAttendanceTableRowChanged As PayRoll_DailyAttendanceTableRowChangeEventHandler
        
        Public Event PayRoll_DailyAttendanceTableRowDeleting As PayRoll_DailyAttendanceTableRowChangeEventHandler
        
        Public Event PayRoll_DailyAttendanceTableRowDeleted As PayRoll_DailyAttendanceTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_DailyAttendanceTableRow(ByVal row As PayRoll_DailyAttendanceTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_DailyAttendanceTableRow(ByVal CurrentDate As Date, ByVal EmpID As Integer, ByVal Result As Double, ByVal LeaveID As Integer, ByVal LateMark As Boolean, ByVal IsHalfDay As Boolean, ByVal HalfDayPresent As Boolean, ByVal Hours_Diff As Boolean, ByVal Mark As Short, ByVal Remark As String, ByVal IsLocked As Boolean, ByVal TotalOT As Double, ByVal TotalSlipHrs As Double, ByVal IsProduction As Boolean, ByVal UnitID As Integer, ByVal EmpClassDetailID As Integer) As PayRoll_DailyAttendanceTableRow
            Dim rowPayRoll_DailyAttendanceTableRow As PayRoll_DailyAttendanceTableRow = CType(Me.NewRow,PayRoll_DailyAttendanceTableRow)
            rowPayRoll_DailyAttendanceTableRow.CurrentDate = CurrentDate
            rowPayRoll_DailyAttendanceTableRow.EmpID = EmpID
            rowPayRoll_DailyAttendanceTableRow.Result = Result
            rowPayRoll_DailyAttendanceTableRow.LeaveID = LeaveID
            rowPayRoll_DailyAttendanceTableRow.LateMark = LateMark
            rowPayRoll_DailyAttendanceTableRow.IsHalfDay = IsHalfDay
            rowPayRoll_DailyAttendanceTableRow.HalfDayPresent = HalfDayPresent
            rowPayRoll_DailyAttendanceTableRow.Hours_Diff = Hours_Diff
            rowPayRoll_DailyAttendanceTableRow.Mark = Mark
            rowPayRoll_DailyAttendanceTableRow.Remark = Remark
            rowPayRoll_DailyAttendanceTableRow.IsLocked = IsLocked
            rowPayRoll_DailyAttendanceTableRow.TotalOT = TotalOT
            rowPayRoll_DailyAttendanceTableRow.TotalSlipHrs = TotalSlipHrs
            rowPayRoll_DailyAttendanceTableRow.IsProduction = IsProduction
            rowPayRoll_DailyAttendanceTableRow.UnitID = UnitID
            rowPayRoll_DailyAttendanceTableRow.EmpClassDetailID = EmpClassDetailID
            Me.Rows.Add(rowPayRoll_DailyAttendanceTableRow)
            Return rowPayRoll_DailyAttendanceTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_DailyAttendanceTableRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_DailyAttendanceTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_DailyAttendanceTableDataTable = CType(MyBase.Clone,PayRoll_DailyAttendanceTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_DailyAttendanceTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnCurrentDate = MyBase.Columns("CurrentDate")
            Me.columnEmpID = MyBase.Columns("EmpID")
            Me.columnResult = MyBase.Columns("Result")
            Me.columnLeaveID = MyBase.Columns("LeaveID")
            Me.columnLateMark = MyBase.Columns("LateMark")
            Me.columnIsHalfDay = MyBase.Columns("IsHalfDay")
            Me.columnHalfDayPresent = MyBase.Columns("HalfDayPresent")
            Me.columnHours_Diff = MyBase.Columns("Hours_Diff")
            Me.columnMark = MyBase.Columns("Mark")
            Me.columnRemark = MyBase.Columns("Remark")
            Me.columnIsLocked = MyBase.Columns("IsLocked")
            Me.columnTotalOT = MyBase.Columns("TotalOT")
            Me.columnTotalSlipHrs = MyBase.Columns("TotalSlipHrs")
            Me.columnIsProduction = MyBase.Columns("IsProduction")
            Me.columnUnitID = MyBase.Columns("UnitID")
            Me.columnEmpClassDetailID = MyBase.Columns("EmpClassDetailID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnCurrentDate = New Global.System.Data.DataColumn("CurrentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentDate)
            Me.columnEmpID = New Global.System.Data.DataColumn("EmpID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpID)
            Me.columnResult = New Global.System.Data.DataColumn("Result", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResult)
            Me.columnLeaveID = New Global.System.Data.DataColumn("LeaveID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveID)
            Me.columnLateMark = New Global.System.Data.DataColumn("LateMark", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLateMark)
            Me.columnIsHalfDay = New Global.System.Data.DataColumn("IsHalfDay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsHalfDay)
            Me.columnHalfDayPresent = New Global.System.Data.DataColumn("HalfDayPresent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHalfDayPresent)
            Me.columnHours_Diff = New Global.System.Data.DataColumn("Hours_Diff", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHours_Diff)
            Me.columnMark = New Global.System.Data.DataColumn("Mark", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMark)
            Me.columnRemark = New Global.System.Data.DataColumn("Remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemark)
            Me.columnIsLocked = New Global.System.Data.DataColumn("IsLocked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsLocked)
            Me.columnTotalOT = New Global.System.Data.DataColumn("TotalOT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalOT)
            Me.columnTotalSlipHrs = New Global.System.Data.DataColumn("TotalSlipHrs", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalSlipHrs)
            Me.columnIsProduction = New Global.System.Data.DataColumn("IsProduction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsProduction)
            Me.columnUnitID = New Global.System.Data.DataColumn("UnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.columnEmpClassDetailID = New Global.System.Data.DataColumn("EmpClassDetailID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpClassDetailID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("PayRoll_DailyAttendanceTableKey1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_DailyAttendanceTableRow() As PayRoll_DailyAttendanceTableRow
            Return CType(Me.NewRow,PayRoll_DailyAttendanceTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_DailyAttendanceTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_DailyAttendanceTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_DailyAttendanceTableRowChanged(Me, New PayRoll_DailyAttendanceTableRowChangeEvent(CType(e.Row,PayRoll_DailyAttendanceTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_DailyAttendanceTableRowChanging(Me, New PayRoll_DailyAttendanceTableRowChangeEvent(CType(e.Row,PayRoll_DailyAttendanceTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_DailyAttendanceTableRowDeleted(Me, New PayRoll_DailyAttendanceTableRowChangeEvent(CType(e.Row,PayRoll_DailyAttendanceTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_DailyAttendanceTableRowDeleting(Me, New PayRoll_DailyAttendanceTableRowChangeEvent(CType(e.Row,PayRoll_DailyAttendanceTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_DailyAttendanceTableRow(ByVal row As PayRoll_DailyAttendanceTableRow)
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
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PayRoll_EmployeeMasterTableDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnMatchText As Global.System.Data.DataColumn
        
        Private columnGender As Global.System.Data.DataColumn
        
        Private columnJoiningDate As Global.System.Data.DataColumn
        
        Private columnBirthDate As Global.System.Data.DataColumn
        
        Private columnConfirmationDate As Global.System.Data.DataColumn
        
        Private columnLeftDate As Global.System.Data.DataColumn
        
        Private columnLocationID As Global.System.Data.DataColumn
        
        Private columnCategoryID As Global.System.Data.DataColumn
        
        Private columnDepartmentID As Global.System.Data.DataColumn
        
        Private columnDesignationID As Global.System.Data.DataColumn
        
        Private columnGradeID As Global.System.Data.DataColumn
        
        Private columnBasicSalary As Global.System.Data.DataColumn
        
        Private columnWeeklyOffDayID As Global.System.Data.DataColumn
        
        Private columnWeeklyOffRotatePeriod As Global.System.Data.DataColumn
        
        Private columnShiftID As Global.System.Data.DataColumn
        
        Private columnIsActive As Global.System.Data.DataColumn
        
        Private columnPhotoPath As Global.System.Data.DataColumn
        
        Private columnWorkStatus As Global.System.Data.DataColumn
        
        Private columnPayment As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnPermanentAddress As Global.System.Data.DataColumn
        
        Private columnMaritalStatus As Global.System.Data.DataColumn
        
        Private columnRemark As Global.System.Data.DataColumn
        
        Private columnNoOfChildren As Global.System.Data.DataColumn
        
        Private columnRetirementDate As Global.System.Data.DataColumn
        
        Private columnPhoneNo As Global.System.Data.DataColumn
        
        Private columnModeOfPayment As Global.System.Data.DataColumn
        
        Private columnPANNo As Global.System.Data.DataColumn
        
        Private columnESICNo As Global.System.Data.DataColumn
        
        Private columnGIRNo As Global.System.Data.DataColumn
        
        Private columnPFOrEPFNo As Global.System.Data.DataColumn
        
        Private columnBankName As Global.System.Data.DataColumn
        
        Private columnBranch As Global.System.Data.DataColumn
        
        Private columnAccountNo As Global.System.Data.DataColumn
        
        Private columnPassportNumber As Global.System.Data.DataColumn
        
        Private columnCountryOfIssue As Global.System.Data.DataColumn
        
        Private columnPassportExpiryDate As Global.System.Data.DataColumn
        
        Private columnVisaNumber As Global.System.Data.DataColumn
        
        Private columnVisaExpiryDate As Global.System.Data.DataColumn
        
        Private columnWorkPermitNumber As Global.System.Data.DataColumn
        
        Private columnContractStartDate As Global.System.Data.DataColumn
        
        Private columnContractExpiryDate As Global.System.Data.DataColumn
        
        Private columnEmpNo As Global.System.Data.DataColumn
        
        Private columnEMailID As Global.System.Data.DataColumn
        
        Private columnBloodGroup As Global.System.Data.DataColumn
        
        Private columnPhoto As Global.System.Data.DataColumn
        
        Private columnAlterID As Global.System.Data.DataColumn
        
        Private columnRemoteID As Global.System.Data.DataColumn
        
        Private columnModifiedDateTime As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_EmployeeMasterTable"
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
        Public ReadOnly Property GenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGender
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JoiningDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJoiningDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BirthDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConfirmationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConfirmationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeftDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeftDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategoryID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DepartmentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartmentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DesignationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignationID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GradeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGradeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BasicSalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasicSalary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeeklyOffDayIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeeklyOffDayID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeeklyOffRotatePeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeeklyOffRotatePeriod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShiftIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiftID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsActive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PhotoPathColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhotoPath
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PermanentAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermanentAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaritalStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemarkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemark
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoOfChildrenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoOfChildren
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RetirementDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRetirementDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PhoneNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhoneNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModeOfPaymentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModeOfPayment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PANNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPANNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ESICNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESICNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GIRNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGIRNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PFOrEPFNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPFOrEPFNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BankNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BranchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBranch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PassportNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassportNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountryOfIssueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountryOfIssue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PassportExpiryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassportExpiryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VisaNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisaNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VisaExpiryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisaExpiryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkPermitNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkPermitNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContractStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContractStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContractExpiryDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContractExpiryDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EMailIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMailID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BloodGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBloodGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PhotoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhoto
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_EmployeeMasterTableRow
            Get
                Return CType(Me.Rows(index),PayRoll_EmployeeMasterTableRow)
            End Get
        End Property
        
        Public Event PayRoll_EmployeeMasterTableRowChanging As PayRoll_EmployeeMasterTableRowChangeEventHandler
        
        Public Event PayRoll_EmployeeMasterTableRowChanged As PayRoll_EmployeeMasterTableRowChangeEventHandler
        
        Public Event PayRoll_EmployeeMasterTableRowDeleting As PayRoll_EmployeeMasterTableRowChangeEventHandler
        
        Public Event PayRoll_EmployeeMasterTableRowDeleted As PayRoll_EmployeeMasterTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_EmployeeMasterTableRow(ByVal row As PayRoll_EmployeeMasterTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_EmployeeMasterTableRow(ByVal Name As String, ByVal MatchText As String, ByVal Gender As Byte, ByVal JoiningDate As Date, ByVal BirthDate As Date, ByVal ConfirmationDate As Date, ByVal LeftDate As Date, ByVal LocationID As Integer, ByVal CategoryID As Integer, ByVal DepartmentID As Integer, ByVal DesignationID As Integer, ByVal GradeID As Integer, ByVal BasicSalary As Decimal, ByVal WeeklyOffDayID As Integer, ByVal WeeklyOffRotatePeriod As Integer, ByVal ShiftID As Integer, ByVal IsActive As Boolean, ByVal PhotoPath As String, ByVal WorkStatus As Byte, ByVal Payment As Short, ByVal Address As String, ByVal PermanentAddress As String, ByVal MaritalStatus As Short, ByVal Remark As String, ByVal NoOfChildren As Short, ByVal RetirementDate As Date, ByVal PhoneNo As String, ByVal ModeOfPayment As Integer, ByVal PANNo As String, ByVal ESICNo As String, ByVal GIRNo As String, ByVal PFOrEPFNo As String, ByVal BankName As String, ByVal Branch As String, ByVal AccountNo As String, ByVal PassportNumber As String, ByVal CountryOfIssue As String, ByVal PassportExpiryDate As Date, ByVal VisaNumber As String, ByVal VisaExpiryDate As Date, ByVal WorkPermitNumber As String, ByVal ContractStartDate As Date, ByVal ContractExpiryDate As Date, ByVal EmpNo As String, ByVal EMailID As String, ByVal BloodGroup As Integer, ByVal Photo() As Byte, ByVal AlterID As Integer, ByVal RemoteID As String, ByVal ModifiedDateTime As Date, ByVal UserID As Integer) As PayRoll_EmployeeMasterTableRow
            Dim rowPayRoll_EmployeeMasterTableRow As PayRoll_EmployeeMasterTableRow = CType(Me.NewRow,PayRoll_EmployeeMasterTableRow)
            rowPayRoll_EmployeeMasterTableRow.Name = Name
            rowPayRoll_EmployeeMasterTableRow.MatchText = MatchText
            rowPayRoll_EmployeeMasterTableRow.Gender = Gender
            rowPayRoll_EmployeeMasterTableRow.JoiningDate = JoiningDate
            rowPayRoll_EmployeeMasterTableRow.BirthDate = BirthDate
            rowPayRoll_EmployeeMasterTableRow.ConfirmationDate = ConfirmationDate
            rowPayRoll_EmployeeMasterTableRow.LeftDate = LeftDate
            rowPayRoll_EmployeeMasterTableRow.LocationID = LocationID
            rowPayRoll_EmployeeMasterTableRow.CategoryID = CategoryID
            rowPayRoll_EmployeeMasterTableRow.DepartmentID = DepartmentID
            rowPayRoll_EmployeeMasterTableRow.DesignationID = DesignationID
            rowPayRoll_EmployeeMasterTableRow.GradeID = GradeID
            rowPayRoll_EmployeeMasterTableRow.BasicSalary = BasicSalary
            rowPayRoll_EmployeeMasterTableRow.WeeklyOffDayID = WeeklyOffDayID
            rowPayRoll_EmployeeMasterTableRow.WeeklyOffRotatePeriod = WeeklyOffRotatePeriod
            rowPayRoll_EmployeeMasterTableRow.ShiftID = ShiftID
            rowPayRoll_EmployeeMasterTableRow.IsActive = IsActive
            rowPayRoll_EmployeeMasterTableRow.PhotoPath = PhotoPath
            rowPayRoll_EmployeeMasterTableRow.WorkStatus = WorkStatus
            rowPayRoll_EmployeeMasterTableRow.Payment = Payment
            rowPayRoll_EmployeeMasterTableRow.Address = Address
            rowPayRoll_EmployeeMasterTableRow.PermanentAddress = PermanentAddress
            rowPayRoll_EmployeeMasterTableRow.MaritalStatus = MaritalStatus
            rowPayRoll_EmployeeMasterTableRow.Remark = Remark
            rowPayRoll_EmployeeMasterTableRow.NoOfChildren = NoOfChildren
            rowPayRoll_EmployeeMasterTableRow.RetirementDate = RetirementDate
            rowPayRoll_EmployeeMasterTableRow.PhoneNo = PhoneNo
            rowPayRoll_EmployeeMasterTableRow.ModeOfPayment = ModeOfPayment
            rowPayRoll_EmployeeMasterTableRow.PANNo = PANNo
            rowPayRoll_EmployeeMasterTableRow.ESICNo = ESICNo
            rowPayRoll_EmployeeMasterTableRow.GIRNo = GIRNo
            rowPayRoll_EmployeeMasterTableRow.PFOrEPFNo = PFOrEPFNo
            rowPayRoll_EmployeeMasterTableRow.BankName = BankName
            rowPayRoll_EmployeeMasterTableRow.Branch = Branch
            rowPayRoll_EmployeeMasterTableRow.AccountNo = AccountNo
            rowPayRoll_EmployeeMasterTableRow.PassportNumber = PassportNumber
            rowPayRoll_EmployeeMasterTableRow.CountryOfIssue = CountryOfIssue
            rowPayRoll_EmployeeMasterTableRow.PassportExpiryDate = PassportExpiryDate
            rowPayRoll_EmployeeMasterTableRow.VisaNumber = VisaNumber
            rowPayRoll_EmployeeMasterTableRow.VisaExpiryDate = VisaExpiryDate
            rowPayRoll_EmployeeMasterTableRow.WorkPermitNumber = WorkPermitNumber
            rowPayRoll_EmployeeMasterTableRow.ContractStartDate = ContractStartDate
            rowPayRoll_EmployeeMasterTableRow.ContractExpiryDate = ContractExpiryDate
            rowPayRoll_EmployeeMasterTableRow.EmpNo = EmpNo
            rowPayRoll_EmployeeMasterTableRow.EMailID = EMailID
            rowPayRoll_EmployeeMasterTableRow.BloodGroup = BloodGroup
            rowPayRoll_EmployeeMasterTableRow.Photo = Photo
            rowPayRoll_EmployeeMasterTableRow.AlterID = AlterID
            rowPayRoll_EmployeeMasterTableRow.RemoteID = RemoteID
            rowPayRoll_EmployeeMasterTableRow.ModifiedDateTime = ModifiedDateTime
            rowPayRoll_EmployeeMasterTableRow.UserID = UserID
            Me.Rows.Add(rowPayRoll_EmployeeMasterTableRow)
            Return rowPayRoll_EmployeeMasterTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_EmployeeMasterTableRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_EmployeeMasterTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_EmployeeMasterTableDataTable = CType(MyBase.Clone,PayRoll_EmployeeMasterTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_EmployeeMasterTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnMatchText = MyBase.Columns("MatchText")
            Me.columnGender = MyBase.Columns("Gender")
            Me.columnJoiningDate = MyBase.Columns("JoiningDate")
            Me.columnBirthDate = MyBase.Columns("BirthDate")
            Me.columnConfirmationDate = MyBase.Columns("ConfirmationDate")
            Me.columnLeftDate = MyBase.Columns("LeftDate")
            Me.columnLocationID = MyBase.Columns("LocationID")
            Me.columnCategoryID = MyBase.Columns("CategoryID")
            Me.columnDepartmentID = MyBase.Columns("DepartmentID")
            Me.columnDesignationID = MyBase.Columns("DesignationID")
            Me.columnGradeID = MyBase.Columns("GradeID")
            Me.columnBasicSalary = MyBase.Columns("BasicSalary")
            Me.columnWeeklyOffDayID = MyBase.Columns("WeeklyOffDayID")
            Me.columnWeeklyOffRotatePeriod = MyBase.Columns("WeeklyOffRotatePeriod")
            Me.columnShiftID = MyBase.Columns("ShiftID")
            Me.columnIsActive = MyBase.Columns("IsActive")
            Me.columnPhotoPath = MyBase.Columns("PhotoPath")
            Me.columnWorkStatus = MyBase.Columns("WorkStatus")
            Me.columnPayment = MyBase.Columns("Payment")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnPermanentAddress = MyBase.Columns("PermanentAddress")
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnRemark = MyBase.Columns("Remark")
            Me.columnNoOfChildren = MyBase.Columns("NoOfChildren")
            Me.columnRetirementDate = MyBase.Columns("RetirementDate")
            Me.columnPhoneNo = MyBase.Columns("PhoneNo")
            Me.columnModeOfPayment = MyBase.Columns("ModeOfPayment")
            Me.columnPANNo = MyBase.Columns("PANNo")
            Me.columnESICNo = MyBase.Columns("ESICNo")
            Me.columnGIRNo = MyBase.Columns("GIRNo")
            Me.columnPFOrEPFNo = MyBase.Columns("PFOrEPFNo")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBranch = MyBase.Columns("Branch")
            Me.columnAccountNo = MyBase.Columns("AccountNo")
            Me.columnPassportNumber = MyBase.Columns("PassportNumber")
            Me.columnCountryOfIssue = MyBase.Columns("CountryOfIssue")
            Me.columnPassportExpiryDate = MyBase.Columns("PassportExpiryDate")
            Me.columnVisaNumber = MyBase.Columns("VisaNumber")
            Me.columnVisaExpiryDate = MyBase.Columns("VisaExpiryDate")
            Me.columnWorkPermitNumber = MyBase.Columns("WorkPermitNumber")
            Me.columnContractStartDate = MyBase.Columns("ContractStartDate")
            Me.columnContractExpiryDate = MyBase.Columns("ContractExpiryDate")
            Me.columnEmpNo = MyBase.Columns("EmpNo")
            Me.columnEMailID = MyBase.Columns("EMailID")
            Me.columnBloodGroup = MyBase.Columns("BloodGroup")
            Me.columnPhoto = MyBase.Columns("Photo")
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
            Me.columnGender = New Global.System.Data.DataColumn("Gender", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGender)
            Me.columnJoiningDate = New Global.System.Data.DataColumn("JoiningDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJoiningDate)
            Me.columnBirthDate = New Global.System.Data.DataColumn("BirthDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthDate)
            Me.columnConfirmationDate = New Global.System.Data.DataColumn("ConfirmationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfirmationDate)
            Me.columnLeftDate = New Global.System.Data.DataColumn("LeftDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeftDate)
            Me.columnLocationID = New Global.System.Data.DataColumn("LocationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationID)
            Me.columnCategoryID = New Global.System.Data.DataColumn("CategoryID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoryID)
            Me.columnDepartmentID = New Global.System.Data.DataColumn("DepartmentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartmentID)
            Me.columnDesignationID = New Global.System.Data.DataColumn("DesignationID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignationID)
            Me.columnGradeID = New Global.System.Data.DataColumn("GradeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGradeID)
            Me.columnBasicSalary = New Global.System.Data.DataColumn("BasicSalary", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasicSalary)
            Me.columnWeeklyOffDayID = New Global.System.Data.DataColumn("WeeklyOffDayID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklyOffDayID)
            Me.columnWeeklyOffRotatePeriod = New Global.System.Data.DataColumn("WeeklyOffRotatePeriod", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeeklyOffRotatePeriod)
            Me.columnShiftID = New Global.System.Data.DataColumn("ShiftID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiftID)
            Me.columnIsActive = New Global.System.Data.DataColumn("IsActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsActive)
            Me.columnPhotoPath = New Global.System.Data.DataColumn("PhotoPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhotoPath)
            Me.columnWorkStatus = New Global.System.Data.DataColumn("WorkStatus", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkStatus)
            Me.columnPayment = New Global.System.Data.DataColumn("Payment", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayment)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnPermanentAddress = New Global.System.Data.DataColumn("PermanentAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermanentAddress)
            Me.columnMaritalStatus = New Global.System.Data.DataColumn("MaritalStatus", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatus)
            Me.columnRemark = New Global.System.Data.DataColumn("Remark", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemark)
            Me.columnNoOfChildren = New Global.System.Data.DataColumn("NoOfChildren", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoOfChildren)
            Me.columnRetirementDate = New Global.System.Data.DataColumn("RetirementDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRetirementDate)
            Me.columnPhoneNo = New Global.System.Data.DataColumn("PhoneNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoneNo)
            Me.columnModeOfPayment = New Global.System.Data.DataColumn("ModeOfPayment", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModeOfPayment)
            Me.columnPANNo = New Global.System.Data.DataColumn("PANNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPANNo)
            Me.columnESICNo = New Global.System.Data.DataColumn("ESICNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESICNo)
            Me.columnGIRNo = New Global.System.Data.DataColumn("GIRNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGIRNo)
            Me.columnPFOrEPFNo = New Global.System.Data.DataColumn("PFOrEPFNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFOrEPFNo)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnBranch = New Global.System.Data.DataColumn("Branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranch)
            Me.columnAccountNo = New Global.System.Data.DataColumn("AccountNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNo)
            Me.columnPassportNumber = New Global.System.Data.DataColumn("PassportNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassportNumber)
            Me.columnCountryOfIssue = New Global.System.Data.DataColumn("CountryOfIssue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountryOfIssue)
            Me.columnPassportExpiryDate = New Global.System.Data.DataColumn("PassportExpiryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassportExpiryDate)
            Me.columnVisaNumber = New Global.System.Data.DataColumn("VisaNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisaNumber)
            Me.columnVisaExpiryDate = New Global.System.Data.DataColumn("VisaExpiryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVisaExpiryDate)
            Me.columnWorkPermitNumber = New Global.System.Data.DataColumn("WorkPermitNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkPermitNumber)
            Me.columnContractStartDate = New Global.System.Data.DataColumn("ContractStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractStartDate)
            Me.columnContractExpiryDate = New Global.System.Data.DataColumn("ContractExpiryDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContractExpiryDate)
            Me.columnEmpNo = New Global.System.Data.DataColumn("EmpNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpNo)
            Me.columnEMailID = New Global.System.Data.DataColumn("EMailID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMailID)
            Me.columnBloodGroup = New Global.System.Data.DataColumn("BloodGroup", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloodGroup)
            Me.columnPhoto = New Global.System.Data.DataColumn("Photo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhoto)
            Me.columnAlterID = New Global.System.Data.DataColumn("AlterID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlterID)
            Me.columnRemoteID = New Global.System.Data.DataColumn("RemoteID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemoteID)
            Me.columnModifiedDateTime = New Global.System.Data.DataColumn("ModifiedDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedDateTime)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("PayRoll_EmployeeMasterTableKey1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_EmployeeMasterTableRow() As PayRoll_EmployeeMasterTableRow
            Return CType(Me.NewRow,PayRoll_EmployeeMasterTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_EmployeeMasterTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_EmployeeMasterTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_EmployeeMasterTableRowChanged(Me, New PayRoll_EmployeeMasterTableRowChangeEvent(CType(e.Row,PayRoll_EmployeeMasterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_EmployeeMasterTableRowChanging(Me, New PayRoll_EmployeeMasterTableRowChangeEvent(CType(e.Row,PayRoll_EmployeeMasterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_EmployeeMasterTableRowDeleted(Me, New PayRoll_EmployeeMasterTableRowChangeEvent(CType(e.Row,PayRoll_EmployeeMasterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_EmployeeMasterTableRowDeleting(Me, New PayRoll_EmployeeMasterTableRowChangeEvent(CType(e.Row,PayRoll_EmployeeMasterTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_EmployeeMasterTableRow(ByVal row As PayRoll_EmployeeMasterTableRow)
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
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PayRoll_DailyAttendanceDetailsTableRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_DailyAttendanceDetailsTable As PayRoll_DailyAttendanceDetailsTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_DailyAttendanceDetailsTable = CType(Me.Table,PayRoll_DailyAttendanceDetailsTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.ParentIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.ParentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MarkType() As Byte
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.MarkTypeColumn),Byte)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.MarkTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InTime() As Date
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.InTimeColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.InTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutTime() As Date
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.OutTimeColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.OutTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OTHrs() As Single
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.OTHrsColumn),Single)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.OTHrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlipHrs() As Double
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.SlipHrsColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.SlipHrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeaveID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.LeaveIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.LeaveIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsHalfLeave() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IsHalfLeaveColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IsHalfLeaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsHalfPresent() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IsHalfPresentColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IsHalfPresentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remarks() As String
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.RemarksColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.RemarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsLocked() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IsLockedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IsLockedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentIDNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMarkTypeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.MarkTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMarkTypeNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.MarkTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInTimeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.InTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInTimeNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.InTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutTimeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.OutTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutTimeNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.OutTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOTHrsNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.OTHrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOTHrsNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.OTHrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipHrsNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.SlipHrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipHrsNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.SlipHrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeaveIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.LeaveIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeaveIDNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.LeaveIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsHalfLeaveNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.IsHalfLeaveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsHalfLeaveNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IsHalfLeaveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsHalfPresentNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.IsHalfPresentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsHalfPresentNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IsHalfPresentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemarksNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.RemarksColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemarksNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.RemarksColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsLockedNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceDetailsTable.IsLockedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsLockedNull()
            Me(Me.tablePayRoll_DailyAttendanceDetailsTable.IsLockedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PayRoll_DailyAttendanceTableRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_DailyAttendanceTable As PayRoll_DailyAttendanceTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_DailyAttendanceTable = CType(Me.Table,PayRoll_DailyAttendanceTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.CurrentDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.CurrentDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.EmpIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Result() As Double
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.ResultColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.ResultColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeaveID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.LeaveIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.LeaveIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LateMark() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.LateMarkColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.LateMarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsHalfDay() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.IsHalfDayColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.IsHalfDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HalfDayPresent() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.HalfDayPresentColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.HalfDayPresentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hours_Diff() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.Hours_DiffColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.Hours_DiffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mark() As Short
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.MarkColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.MarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remark() As String
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.RemarkColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.RemarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsLocked() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.IsLockedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.IsLockedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalOT() As Double
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.TotalOTColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.TotalOTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalSlipHrs() As Double
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.TotalSlipHrsColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.TotalSlipHrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsProduction() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.IsProductionColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.IsProductionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.UnitIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.UnitIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpClassDetailID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_DailyAttendanceTable.EmpClassDetailIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_DailyAttendanceTable.EmpClassDetailIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.CurrentDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentDateNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.CurrentDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIDNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResultNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.ResultColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResultNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.ResultColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeaveIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.LeaveIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeaveIDNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.LeaveIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLateMarkNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.LateMarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLateMarkNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.LateMarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsHalfDayNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.IsHalfDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsHalfDayNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.IsHalfDayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHalfDayPresentNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.HalfDayPresentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHalfDayPresentNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.HalfDayPresentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHours_DiffNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.Hours_DiffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHours_DiffNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.Hours_DiffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMarkNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.MarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMarkNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.MarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemarkNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.RemarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemarkNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.RemarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsLockedNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.IsLockedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsLockedNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.IsLockedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalOTNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.TotalOTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalOTNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.TotalOTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalSlipHrsNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.TotalSlipHrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalSlipHrsNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.TotalSlipHrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsProductionNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.IsProductionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsProductionNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.IsProductionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.UnitIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitIDNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.UnitIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpClassDetailIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_DailyAttendanceTable.EmpClassDetailIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpClassDetailIDNull()
            Me(Me.tablePayRoll_DailyAttendanceTable.EmpClassDetailIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PayRoll_EmployeeMasterTableRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_EmployeeMasterTable As PayRoll_EmployeeMasterTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_EmployeeMasterTable = CType(Me.Table,PayRoll_EmployeeMasterTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.NameColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MatchText() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.MatchTextColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.MatchTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gender() As Byte
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.GenderColumn),Byte)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.GenderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property JoiningDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.JoiningDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.JoiningDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BirthDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.BirthDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.BirthDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConfirmationDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.ConfirmationDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.ConfirmationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeftDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.LeftDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.LeftDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.LocationIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.LocationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.CategoryIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.CategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DepartmentID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.DepartmentIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.DepartmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DesignationID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.DesignationIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.DesignationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GradeID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.GradeIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.GradeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BasicSalary() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.BasicSalaryColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.BasicSalaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeeklyOffDayID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.WeeklyOffDayIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.WeeklyOffDayIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeeklyOffRotatePeriod() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.WeeklyOffRotatePeriodColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.WeeklyOffRotatePeriodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShiftID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.ShiftIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.ShiftIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsActive() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.IsActiveColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.IsActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PhotoPath() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.PhotoPathColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.PhotoPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkStatus() As Byte
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.WorkStatusColumn),Byte)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.WorkStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Payment() As Short
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.PaymentColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.PaymentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Address() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.AddressColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PermanentAddress() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.PermanentAddressColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.PermanentAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaritalStatus() As Short
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.MaritalStatusColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.MaritalStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Remark() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.RemarkColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.RemarkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoOfChildren() As Short
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.NoOfChildrenColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.NoOfChildrenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RetirementDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.RetirementDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.RetirementDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PhoneNo() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.PhoneNoColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.PhoneNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModeOfPayment() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.ModeOfPaymentColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.ModeOfPaymentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PANNo() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.PANNoColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.PANNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ESICNo() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.ESICNoColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.ESICNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GIRNo() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.GIRNoColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.GIRNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PFOrEPFNo() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.PFOrEPFNoColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.PFOrEPFNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BankName() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.BankNameColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.BankNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Branch() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.BranchColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.BranchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNo() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.AccountNoColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.AccountNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PassportNumber() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.PassportNumberColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.PassportNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CountryOfIssue() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.CountryOfIssueColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.CountryOfIssueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PassportExpiryDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.PassportExpiryDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.PassportExpiryDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VisaNumber() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.VisaNumberColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.VisaNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VisaExpiryDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.VisaExpiryDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.VisaExpiryDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkPermitNumber() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.WorkPermitNumberColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.WorkPermitNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContractStartDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.ContractStartDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.ContractStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContractExpiryDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.ContractExpiryDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.ContractExpiryDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpNo() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.EmpNoColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.EmpNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EMailID() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.EMailIDColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.EMailIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BloodGroup() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.BloodGroupColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.BloodGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Photo() As Byte()
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.PhotoColumn),Byte())
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.PhotoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlterID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.AlterIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.AlterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemoteID() As String
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.RemoteIDColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.RemoteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModifiedDateTime() As Date
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.ModifiedDateTimeColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.ModifiedDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_EmployeeMasterTable.UserIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_EmployeeMasterTable.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatchTextNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.MatchTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatchTextNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.MatchTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGenderNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.GenderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGenderNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.GenderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJoiningDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.JoiningDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJoiningDateNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.JoiningDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBirthDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.BirthDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBirthDateNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.BirthDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConfirmationDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.ConfirmationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConfirmationDateNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.ConfirmationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeftDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.LeftDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeftDateNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.LeftDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.LocationIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.LocationIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.CategoryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.CategoryIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDepartmentIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.DepartmentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDepartmentIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.DepartmentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesignationIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.DesignationIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesignationIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.DesignationIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGradeIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.GradeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGradeIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.GradeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBasicSalaryNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.BasicSalaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBasicSalaryNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.BasicSalaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeeklyOffDayIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.WeeklyOffDayIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeeklyOffDayIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.WeeklyOffDayIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeeklyOffRotatePeriodNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.WeeklyOffRotatePeriodColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeeklyOffRotatePeriodNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.WeeklyOffRotatePeriodColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShiftIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.ShiftIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShiftIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.ShiftIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsActiveNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.IsActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsActiveNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.IsActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhotoPathNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.PhotoPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhotoPathNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.PhotoPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkStatusNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.WorkStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkStatusNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.WorkStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.PaymentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.PaymentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.AddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPermanentAddressNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.PermanentAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPermanentAddressNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.PermanentAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaritalStatusNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.MaritalStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaritalStatusNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.MaritalStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemarkNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.RemarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemarkNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.RemarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoOfChildrenNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.NoOfChildrenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoOfChildrenNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.NoOfChildrenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRetirementDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.RetirementDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRetirementDateNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.RetirementDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhoneNoNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.PhoneNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhoneNoNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.PhoneNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeOfPaymentNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.ModeOfPaymentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeOfPaymentNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.ModeOfPaymentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPANNoNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.PANNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPANNoNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.PANNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsESICNoNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.ESICNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetESICNoNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.ESICNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGIRNoNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.GIRNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGIRNoNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.GIRNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPFOrEPFNoNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.PFOrEPFNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPFOrEPFNoNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.PFOrEPFNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBankNameNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.BankNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBankNameNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.BankNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBranchNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.BranchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBranchNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.BranchColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNoNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.AccountNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNoNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.AccountNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPassportNumberNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.PassportNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPassportNumberNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.PassportNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountryOfIssueNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.CountryOfIssueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountryOfIssueNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.CountryOfIssueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPassportExpiryDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.PassportExpiryDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPassportExpiryDateNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.PassportExpiryDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVisaNumberNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.VisaNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVisaNumberNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.VisaNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVisaExpiryDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.VisaExpiryDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVisaExpiryDateNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.VisaExpiryDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkPermitNumberNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.WorkPermitNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkPermitNumberNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.WorkPermitNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContractStartDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.ContractStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContractStartDateNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.ContractStartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContractExpiryDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.ContractExpiryDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContractExpiryDateNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.ContractExpiryDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpNoNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.EmpNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpNoNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.EmpNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEMailIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.EMailIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEMailIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.EMailIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBloodGroupNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.BloodGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBloodGroupNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.BloodGroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhotoNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.PhotoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhotoNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.PhotoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlterIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.AlterIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlterIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.AlterIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemoteIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.RemoteIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemoteIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.RemoteIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModifiedDateTimeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.ModifiedDateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModifiedDateTimeNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.ModifiedDateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_EmployeeMasterTable.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tablePayRoll_EmployeeMasterTable.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_DailyAttendanceDetailsTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_DailyAttendanceDetailsTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_DailyAttendanceDetailsTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_DailyAttendanceDetailsTableRow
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
    Public Class PayRoll_DailyAttendanceTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_DailyAttendanceTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_DailyAttendanceTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_DailyAttendanceTableRow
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
    Public Class PayRoll_EmployeeMasterTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_EmployeeMasterTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_EmployeeMasterTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_EmployeeMasterTableRow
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
