'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PaymentHeadsDataset"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class PaymentHeadsDataset
    Inherits Global.System.Data.DataSet
    
    Private tablePayRoll_PaymentHeadsTable As PayRoll_PaymentHeadsTableDataTable
    
    Private tablePayRoll_PaymentHeadFormulaTable As PayRoll_PaymentHeadFormulaTableDataTable
    
    Private tablePayRoll_PaymentHeadSlabDetailsTable As PayRoll_PaymentHeadSlabDetailsTableDataTable
    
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
            If (Not (ds.Tables("PayRoll_PaymentHeadsTable")) Is Nothing) Then
                MyBase.Tables.Add(New PayRoll_PaymentHeadsTableDataTable(ds.Tables("PayRoll_PaymentHeadsTable")))
            End If
            If (Not (ds.Tables("PayRoll_PaymentHeadFormulaTable")) Is Nothing) Then
                MyBase.Tables.Add(New PayRoll_PaymentHeadFormulaTableDataTable(ds.Tables("PayRoll_PaymentHeadFormulaTable")))
            End If
            If (Not (ds.Tables("PayRoll_PaymentHeadSlabDetailsTable")) Is Nothing) Then
                MyBase.Tables.Add(New PayRoll_PaymentHeadSlabDetailsTableDataTable(ds.Tables("PayRoll_PaymentHeadSlabDetailsTable")))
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
    Public ReadOnly Property PayRoll_PaymentHeadsTable() As PayRoll_PaymentHeadsTableDataTable
        Get
            Return Me.tablePayRoll_PaymentHeadsTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PayRoll_PaymentHeadFormulaTable() As PayRoll_PaymentHeadFormulaTableDataTable
        Get
            Return Me.tablePayRoll_PaymentHeadFormulaTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PayRoll_PaymentHeadSlabDetailsTable() As PayRoll_PaymentHeadSlabDetailsTableDataTable
        Get
            Return Me.tablePayRoll_PaymentHeadSlabDetailsTable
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
        Dim cln As PaymentHeadsDataset = CType(MyBase.Clone,PaymentHeadsDataset)
        cln.InitVars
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
        Me.Reset
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
        ds.ReadXml(reader)
        If (Not (ds.Tables("PayRoll_PaymentHeadsTable")) Is Nothing) Then
            MyBase.Tables.Add(New PayRoll_PaymentHeadsTableDataTable(ds.Tables("PayRoll_PaymentHeadsTable")))
        End If
        If (Not (ds.Tables("PayRoll_PaymentHeadFormulaTable")) Is Nothing) Then
            MyBase.Tables.Add(New PayRoll_PaymentHeadFormulaTableDataTable(ds.Tables("PayRoll_PaymentHeadFormulaTable")))
        End If
        If (Not (ds.Tables("PayRoll_PaymentHeadSlabDetailsTable")) Is Nothing) Then
            MyBase.Tables.Add(New PayRoll_PaymentHeadSlabDetailsTableDataTable(ds.Tables("PayRoll_PaymentHeadSlabDetailsTable")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
        Me.InitVars
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(stream)
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablePayRoll_PaymentHeadsTable = CType(MyBase.Tables("PayRoll_PaymentHeadsTable"),PayRoll_PaymentHeadsTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayRoll_PaymentHeadsTable) Is Nothing) Then
                Me.tablePayRoll_PaymentHeadsTable.InitVars
            End If
        End If
        Me.tablePayRoll_PaymentHeadFormulaTable = CType(MyBase.Tables("PayRoll_PaymentHeadFormulaTable"),PayRoll_PaymentHeadFormulaTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayRoll_PaymentHeadFormulaTable) Is Nothing) Then
                Me.tablePayRoll_PaymentHeadFormulaTable.InitVars
            End If
        End If
        Me.tablePayRoll_PaymentHeadSlabDetailsTable = CType(MyBase.Tables("PayRoll_PaymentHeadSlabDetailsTable"),PayRoll_PaymentHeadSlabDetailsTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayRoll_PaymentHeadSlabDetailsTable) Is Nothing) Then
                Me.tablePayRoll_PaymentHeadSlabDetailsTable.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "PaymentHeadsDataset"
        Me.Prefix = ""
        Me.Namespace = "http://www.vendor.example/Payroll/PaymentHeadsDataset.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = false
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePayRoll_PaymentHeadsTable = New PayRoll_PaymentHeadsTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_PaymentHeadsTable)
        Me.tablePayRoll_PaymentHeadFormulaTable = New PayRoll_PaymentHeadFormulaTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_PaymentHeadFormulaTable)
        Me.tablePayRoll_PaymentHeadSlabDetailsTable = New PayRoll_PaymentHeadSlabDetailsTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_PaymentHeadSlabDetailsTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_PaymentHeadsTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_PaymentHeadFormulaTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_PaymentHeadSlabDetailsTable() As Boolean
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
        Dim ds As PaymentHeadsDataset = New PaymentHeadsDataset()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PayRoll_PaymentHeadsTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of PayRoll_PaymentHeadsTableRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIsDeduction As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnMatchText As Global.System.Data.DataColumn
        
        Private columnAbbr As Global.System.Data.DataColumn
        
        Private columnPrintName As Global.System.Data.DataColumn
        
        Private columnTaxPercent As Global.System.Data.DataColumn
        
        Private columnTaxSign As Global.System.Data.DataColumn
        
        Private columnIsBlocked As Global.System.Data.DataColumn
        
        Private columnIsSystemDefined As Global.System.Data.DataColumn
        
        Private columnInternalID As Global.System.Data.DataColumn
        
        Private columnAffectsESIC As Global.System.Data.DataColumn
        
        Private columnAffectsPF As Global.System.Data.DataColumn
        
        Private columnIsRs As Global.System.Data.DataColumn
        
        Private columnUseForGratuity As Global.System.Data.DataColumn
        
        Private columnAlterID As Global.System.Data.DataColumn
        
        Private columnRemoteID As Global.System.Data.DataColumn
        
        Private columnModifiedDateTime As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnPrintInPaySlip As Global.System.Data.DataColumn
        
        Private columnTaxable As Global.System.Data.DataColumn
        
        Private columnLedgerID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_PaymentHeadsTable"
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
        Public ReadOnly Property IsDeductionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsDeduction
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
        Public ReadOnly Property AbbrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbbr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrintNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaxPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxPercent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaxSignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxSign
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsBlockedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsBlocked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsSystemDefinedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSystemDefined
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InternalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInternalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AffectsESICColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAffectsESIC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AffectsPFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAffectsPF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsRsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsRs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UseForGratuityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseForGratuity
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrintInPaySlipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintInPaySlip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaxableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LedgerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLedgerID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_PaymentHeadsTableRow
            Get
                Return CType(Me.Rows(index),PayRoll_PaymentHeadsTableRow)
            End Get
        End Property
        
        Public Event PayRoll_PaymentHeadsTableRowChanging As PayRoll_PaymentHeadsTableRowChangeEventHandler
        
        Public Event PayRoll_PaymentHeadsTableRowChanged As PayRoll_PaymentHeadsTableRowChangeEventHandler
        
        Public Event PayRoll_PaymentHeadsTableRowDeleting As PayRoll_PaymentHeadsTableRowChangeEventHandler
        
        Public Event PayRoll_PaymentHeadsTableRowDeleted As PayRoll_PaymentHeadsTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_PaymentHeadsTableRow(ByVal row As PayRoll_PaymentHeadsTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_PaymentHeadsTableRow( _
                    ByVal IsDeduction As Boolean,  _
                    ByVal Name As String,  _
                    ByVal MatchText As String,  _
                    ByVal Abbr As String,  _
                    ByVal PrintName As String,  _
                    ByVal TaxPercent As Double,  _
                    ByVal TaxSign As Byte,  _
                    ByVal IsBlocked As Boolean,  _
                    ByVal IsSystemDefined As Boolean,  _
                    ByVal InternalID As Integer,  _
                    ByVal AffectsESIC As Boolean,  _
                    ByVal AffectsPF As Boolean,  _
                    ByVal IsRs As Boolean,  _
                    ByVal UseForGratuity As Boolean,  _
                    ByVal AlterID As Integer,  _
                    ByVal RemoteID As String,  _
                    ByVal ModifiedDateTime As Date,  _
                    ByVal UserID As Integer,  _
                    ByVal PrintInPaySlip As Boolean,  _
                    ByVal Taxable As Boolean,  _
                    ByVal LedgerID As Integer) As PayRoll_PaymentHeadsTableRow
            Dim rowPayRoll_PaymentHeadsTableRow As PayRoll_PaymentHeadsTableRow = CType(Me.NewRow,PayRoll_PaymentHeadsTableRow)
            rowPayRoll_PaymentHeadsTableRow.ItemArray = New Object() {Nothing, IsDeduction, Name, MatchText, Abbr, PrintName, TaxPercent, TaxSign, IsBlocked, IsSystemDefined, InternalID, AffectsESIC, AffectsPF, IsRs, UseForGratuity, AlterID, RemoteID, ModifiedDateTime, UserID, PrintInPaySlip, Taxable, LedgerID}
            Me.Rows.Add(rowPayRoll_PaymentHeadsTableRow)
            Return rowPayRoll_PaymentHeadsTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_PaymentHeadsTableRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_PaymentHeadsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_PaymentHeadsTableDataTable = CType(MyBase.Clone,PayRoll_PaymentHeadsTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_PaymentHeadsTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIsDeduction = MyBase.Columns("IsDeduction")
            Me.columnName = MyBase.Columns("Name")
            Me.columnMatchText = MyBase.Columns("MatchText")
            Me.columnAbbr = MyBase.Columns("Abbr")
            Me.columnPrintName = MyBase.Columns("PrintName")
            Me.columnTaxPercent = MyBase.Columns("TaxPercent")
            Me.columnTaxSign = MyBase.Columns("TaxSign")
            Me.columnIsBlocked = MyBase.Columns("IsBlocked")
            Me.columnIsSystemDefined = MyBase.Columns("IsSystemDefined")
            Me.columnInternalID = MyBase.Columns("InternalID")
            Me.columnAffectsESIC = MyBase.Columns("AffectsESIC")
            Me.columnAffectsPF = MyBase.Columns("AffectsPF")
            Me.columnIsRs = MyBase.Columns("IsRs")
            Me.columnUseForGratuity = MyBase.Columns("UseForGratuity")
            Me.columnAlterID = MyBase.Columns("AlterID")
            Me.columnRemoteID = MyBase.Columns("RemoteID")
            Me.columnModifiedDateTime = MyBase.Columns("ModifiedDateTime")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnPrintInPaySlip = MyBase.Columns("PrintInPaySlip")
            Me.columnTaxable = MyBase.Columns("Taxable")
            Me.columnLedgerID = MyBase.Columns("LedgerID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIsDeduction = New Global.System.Data.DataColumn("IsDeduction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsDeduction)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnMatchText = New Global.System.Data.DataColumn("MatchText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMatchText)
            Me.columnAbbr = New Global.System.Data.DataColumn("Abbr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbbr)
            Me.columnPrintName = New Global.System.Data.DataColumn("PrintName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintName)
            Me.columnTaxPercent = New Global.System.Data.DataColumn("TaxPercent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxPercent)
            Me.columnTaxSign = New Global.System.Data.DataColumn("TaxSign", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxSign)
            Me.columnIsBlocked = New Global.System.Data.DataColumn("IsBlocked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsBlocked)
            Me.columnIsSystemDefined = New Global.System.Data.DataColumn("IsSystemDefined", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSystemDefined)
            Me.columnInternalID = New Global.System.Data.DataColumn("InternalID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInternalID)
            Me.columnAffectsESIC = New Global.System.Data.DataColumn("AffectsESIC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAffectsESIC)
            Me.columnAffectsPF = New Global.System.Data.DataColumn("AffectsPF", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAffectsPF)
            Me.columnIsRs = New Global.System.Data.DataColumn("IsRs", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsRs)
            Me.columnUseForGratuity = New Global.System.Data.DataColumn("UseForGratuity", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseForGratuity)
            Me.columnAlterID = New Global.System.Data.DataColumn("AlterID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlterID)
            Me.columnRemoteID = New Global.System.Data.DataColumn("RemoteID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemoteID)
            Me.columnModifiedDateTime = New Global.System.Data.DataColumn("ModifiedDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedDateTime)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnPrintInPaySlip = New Global.System.Data.DataColumn("PrintInPaySlip", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintInPaySlip)
            Me.columnTaxable = New Global.System.Data.DataColumn("Taxable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxable)
            Me.columnLedgerID = New Global.System.Data.DataColumn("LedgerID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLedgerID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1
            Me.columnID.AutoIncrementStep = 1
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnIsDeduction.AllowDBNull = false
            Me.columnName.AllowDBNull = false
            Me.columnMatchText.AllowDBNull = false
            Me.columnAbbr.AllowDBNull = false
            Me.columnTaxSign.AllowDBNull = false
            Me.columnIsBlocked.AllowDBNull = false
            Me.columnIsSystemDefined.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_PaymentHeadsTableRow() As PayRoll_PaymentHeadsTableRow
            Return CType(Me.NewRow,PayRoll_PaymentHeadsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_PaymentHeadsTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_PaymentHeadsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_PaymentHeadsTableRowChanged(Me, New PayRoll_PaymentHeadsTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_PaymentHeadsTableRowChanging(Me, New PayRoll_PaymentHeadsTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_PaymentHeadsTableRowDeleted(Me, New PayRoll_PaymentHeadsTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_PaymentHeadsTableRowDeleting(Me, New PayRoll_PaymentHeadsTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_PaymentHeadsTableRow(ByVal row As PayRoll_PaymentHeadsTableRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaymentHeadsDataset = New PaymentHeadsDataset()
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
            attribute2.FixedValue = "PayRoll_PaymentHeadsTableDataTable"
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
    Public Class PayRoll_PaymentHeadFormulaTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of PayRoll_PaymentHeadFormulaTableRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIsBlocked As Global.System.Data.DataColumn
        
        Private columnPymtHeadID As Global.System.Data.DataColumn
        
        Private columnFormulaStartDate As Global.System.Data.DataColumn
        
        Private columnFormulaEndDate As Global.System.Data.DataColumn
        
        Private columnApplyToAll As Global.System.Data.DataColumn
        
        Private columnLocationID As Global.System.Data.DataColumn
        
        Private columnCategoryID As Global.System.Data.DataColumn
        
        Private columnDepartmentID As Global.System.Data.DataColumn
        
        Private columnDesignationID As Global.System.Data.DataColumn
        
        Private columnGradeID As Global.System.Data.DataColumn
        
        Private columnEmpID As Global.System.Data.DataColumn
        
        Private columnMinAmount As Global.System.Data.DataColumn
        
        Private columnMaxAmount As Global.System.Data.DataColumn
        
        Private columnRoundOffLevel As Global.System.Data.DataColumn
        
        Private columnIsAttendanceBased As Global.System.Data.DataColumn
        
        Private columnAttendLeaves As Global.System.Data.DataColumn
        
        Private columnLimitDays As Global.System.Data.DataColumn
        
        Private columnCheckPass As Global.System.Data.DataColumn
        
        Private columnCheckFail As Global.System.Data.DataColumn
        
        Private columnCalcActualDays As Global.System.Data.DataColumn
        
        Private columnFormulaType As Global.System.Data.DataColumn
        
        Private columnFixAmount As Global.System.Data.DataColumn
        
        Private columnIsPerDay As Global.System.Data.DataColumn
        
        Private columnPercent As Global.System.Data.DataColumn
        
        Private columnAllowanceBasedOn As Global.System.Data.DataColumn
        
        Private columnConsiderProcessMonth As Global.System.Data.DataColumn
        
        Private columnPeriodStartDate As Global.System.Data.DataColumn
        
        Private columnPeriodEndDate As Global.System.Data.DataColumn
        
        Private columnSlabBasedOn As Global.System.Data.DataColumn
        
        Private columnValueType As Global.System.Data.DataColumn
        
        Private columnBasicType As Global.System.Data.DataColumn
        
        Private columnBasedOnBasicType As Global.System.Data.DataColumn
        
        Private columnSlabElseAmt As Global.System.Data.DataColumn
        
        Private columnIsProductionBased As Global.System.Data.DataColumn
        
        Private columnTargetUnits As Global.System.Data.DataColumn
        
        Private columnUnitID As Global.System.Data.DataColumn
        
        Private columnRateIf As Global.System.Data.DataColumn
        
        Private columnRateElse As Global.System.Data.DataColumn
        
        Private columnConsiderCumulativeCalculation As Global.System.Data.DataColumn
        
        Private columnCurrentSubTotalFormulaType As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_PaymentHeadFormulaTable"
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
        Public ReadOnly Property IsBlockedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsBlocked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PymtHeadIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPymtHeadID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FormulaStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormulaStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FormulaEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormulaEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ApplyToAllColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnApplyToAll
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
        Public ReadOnly Property EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RoundOffLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRoundOffLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsAttendanceBasedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsAttendanceBased
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AttendLeavesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttendLeaves
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LimitDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimitDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CheckPassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckPass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CheckFailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckFail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CalcActualDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalcActualDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FormulaTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormulaType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FixAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFixAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsPerDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPerDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllowanceBasedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowanceBasedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsiderProcessMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsiderProcessMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PeriodStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeriodStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PeriodEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeriodEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlabBasedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlabBasedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValueTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValueType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BasicTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasicType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BasedOnBasicTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasedOnBasicType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlabElseAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlabElseAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsProductionBasedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsProductionBased
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TargetUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTargetUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RateIfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRateIf
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RateElseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRateElse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsiderCumulativeCalculationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsiderCumulativeCalculation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentSubTotalFormulaTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentSubTotalFormulaType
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_PaymentHeadFormulaTableRow
            Get
                Return CType(Me.Rows(index),PayRoll_PaymentHeadFormulaTableRow)
            End Get
        End Property
        
        Public Event PayRoll_PaymentHeadFormulaTableRowChanging As PayRoll_PaymentHeadFormulaTableRowChangeEventHandler
        
        Public Event PayRoll_PaymentHeadFormulaTableRowChanged As PayRoll_PaymentHeadFormulaTableRowChangeEventHandler
        
        Public Event PayRoll_PaymentHeadFormulaTableRowDeleting As PayRoll_PaymentHeadFormulaTableRowChangeEventHandler
        
        Public Event PayRoll_PaymentHeadFormulaTableRowDeleted As PayRoll_PaymentHeadFormulaTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_PaymentHeadFormulaTableRow(ByVal row As PayRoll_PaymentHeadFormulaTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_PaymentHeadFormulaTableRow( _
                    ByVal IsBlocked As Boolean,  _
                    ByVal PymtHeadID As Integer,  _
                    ByVal FormulaStartDate As Date,  _
                    ByVal FormulaEndDate As Date,  _
                    ByVal ApplyToAll As Boolean,  _
                    ByVal LocationID As Integer,  _
                    ByVal CategoryID As Integer,  _
                    ByVal DepartmentID As Integer,  _
                    ByVal DesignationID As Integer,  _
                    ByVal GradeID As Integer,  _
                    ByVal EmpID As Integer,  _
                    ByVal MinAmount As Decimal,  _
                    ByVal MaxAmount As Decimal,  _
                    ByVal RoundOffLevel As Short,  _
                    ByVal IsAttendanceBased As Boolean,  _
                    ByVal AttendLeaves As String,  _
                    ByVal LimitDays As Integer,  _
                    ByVal CheckPass As Short,  _
                    ByVal CheckFail As Short,  _
                    ByVal CalcActualDays As Byte,  _
                    ByVal FormulaType As Short,  _
                    ByVal FixAmount As Decimal,  _
                    ByVal IsPerDay As Boolean,  _
                    ByVal Percent As Decimal,  _
                    ByVal AllowanceBasedOn As String,  _
                    ByVal ConsiderProcessMonth As Boolean,  _
                    ByVal PeriodStartDate As Date,  _
                    ByVal PeriodEndDate As Date,  _
                    ByVal SlabBasedOn As String,  _
                    ByVal ValueType As Short,  _
                    ByVal BasicType As Integer,  _
                    ByVal BasedOnBasicType As Integer,  _
                    ByVal SlabElseAmt As Decimal,  _
                    ByVal IsProductionBased As Boolean,  _
                    ByVal TargetUnits As Decimal,  _
                    ByVal UnitID As Integer,  _
                    ByVal RateIf As Decimal,  _
                    ByVal RateElse As Decimal,  _
                    ByVal ConsiderCumulativeCalculation As Boolean,  _
                    ByVal CurrentSubTotalFormulaType As Byte) As PayRoll_PaymentHeadFormulaTableRow
            Dim rowPayRoll_PaymentHeadFormulaTableRow As PayRoll_PaymentHeadFormulaTableRow = CType(Me.NewRow,PayRoll_PaymentHeadFormulaTableRow)
            rowPayRoll_PaymentHeadFormulaTableRow.ItemArray = New Object() {Nothing, IsBlocked, PymtHeadID, FormulaStartDate, FormulaEndDate, ApplyToAll, LocationID, CategoryID, DepartmentID, DesignationID, GradeID, EmpID, MinAmount, MaxAmount, RoundOffLevel, IsAttendanceBased, AttendLeaves, LimitDays, CheckPass, CheckFail, CalcActualDays, FormulaType, FixAmount, IsPerDay, Percent, AllowanceBasedOn, ConsiderProcessMonth, PeriodStartDate, PeriodEndDate, SlabBasedOn, ValueType, BasicType, BasedOnBasicType, SlabElseAmt, IsProductionBased, TargetUnits, UnitID, RateIf, RateElse, ConsiderCumulativeCalculation, CurrentSubTotalFormulaType}
            Me.Rows.Add(rowPayRoll_PaymentHeadFormulaTableRow)
            Return rowPayRoll_PaymentHeadFormulaTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_PaymentHeadFormulaTableRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_PaymentHeadFormulaTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_PaymentHeadFormulaTableDataTable = CType(MyBase.Clone,PayRoll_PaymentHeadFormulaTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_PaymentHeadFormulaTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIsBlocked = MyBase.Columns("IsBlocked")
            Me.columnPymtHeadID = MyBase.Columns("PymtHeadID")
            Me.columnFormulaStartDate = MyBase.Columns("FormulaStartDate")
            Me.columnFormulaEndDate = MyBase.Columns("FormulaEndDate")
            Me.columnApplyToAll = MyBase.Columns("ApplyToAll")
            Me.columnLocationID = MyBase.Columns("LocationID")
            Me.columnCategoryID = MyBase.Columns("CategoryID")
            Me.columnDepartmentID = MyBase.Columns("DepartmentID")
            Me.columnDesignationID = MyBase.Columns("DesignationID")
            Me.columnGradeID = MyBase.Columns("GradeID")
            Me.columnEmpID = MyBase.Columns("EmpID")
            Me.columnMinAmount = MyBase.Columns("MinAmount")
            Me.columnMaxAmount = MyBase.Columns("MaxAmount")
            Me.columnRoundOffLevel = MyBase.Columns("RoundOffLevel")
            Me.columnIsAttendanceBased = MyBase.Columns("IsAttendanceBased")
            Me.columnAttendLeaves = MyBase.Columns("AttendLeaves")
            Me.columnLimitDays = MyBase.Columns("LimitDays")
            Me.columnCheckPass = MyBase.Columns("CheckPass")
            Me.columnCheckFail = MyBase.Columns("CheckFail")
            Me.columnCalcActualDays = MyBase.Columns("CalcActualDays")
            Me.columnFormulaType = MyBase.Columns("FormulaType")
            Me.columnFixAmount = MyBase.Columns("FixAmount")
            Me.columnIsPerDay = MyBase.Columns("IsPerDay")
            Me.columnPercent = MyBase.Columns("Percent")
            Me.columnAllowanceBasedOn = MyBase.Columns("AllowanceBasedOn")
            Me.columnConsiderProcessMonth = MyBase.Columns("ConsiderProcessMonth")
            Me.columnPeriodStartDate = MyBase.Columns("PeriodStartDate")
            Me.columnPeriodEndDate = MyBase.Columns("PeriodEndDate")
            Me.columnSlabBasedOn = MyBase.Columns("SlabBasedOn")
            Me.columnValueType = MyBase.Columns("ValueType")
            Me.columnBasicType = MyBase.Columns("BasicType")
            Me.columnBasedOnBasicType = MyBase.Columns("BasedOnBasicType")
            Me.columnSlabElseAmt = MyBase.Columns("SlabElseAmt")
            Me.columnIsProductionBased = MyBase.Columns("IsProductionBased")
            Me.columnTargetUnits = MyBase.Columns("TargetUnits")
            Me.columnUnitID = MyBase.Columns("UnitID")
            Me.columnRateIf = MyBase.Columns("RateIf")
            Me.columnRateElse = MyBase.Columns("RateElse")
            Me.columnConsiderCumulativeCalculation = MyBase.Columns("ConsiderCumulativeCalculation")
            Me.columnCurrentSubTotalFormulaType = MyBase.Columns("CurrentSubTotalFormulaType")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIsBlocked = New Global.System.Data.DataColumn("IsBlocked", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsBlocked)
            Me.columnPymtHeadID = New Global.System.Data.DataColumn("PymtHeadID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPymtHeadID)
            Me.columnFormulaStartDate = New Global.System.Data.DataColumn("FormulaStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormulaStartDate)
            Me.columnFormulaEndDate = New Global.System.Data.DataColumn("FormulaEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormulaEndDate)
            Me.columnApplyToAll = New Global.System.Data.DataColumn("ApplyToAll", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApplyToAll)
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
            Me.columnEmpID = New Global.System.Data.DataColumn("EmpID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpID)
            Me.columnMinAmount = New Global.System.Data.DataColumn("MinAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinAmount)
            Me.columnMaxAmount = New Global.System.Data.DataColumn("MaxAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxAmount)
            Me.columnRoundOffLevel = New Global.System.Data.DataColumn("RoundOffLevel", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRoundOffLevel)
            Me.columnIsAttendanceBased = New Global.System.Data.DataColumn("IsAttendanceBased", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsAttendanceBased)
            Me.columnAttendLeaves = New Global.System.Data.DataColumn("AttendLeaves", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendLeaves)
            Me.columnLimitDays = New Global.System.Data.DataColumn("LimitDays", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimitDays)
            Me.columnCheckPass = New Global.System.Data.DataColumn("CheckPass", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckPass)
            Me.columnCheckFail = New Global.System.Data.DataColumn("CheckFail", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckFail)
            Me.columnCalcActualDays = New Global.System.Data.DataColumn("CalcActualDays", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalcActualDays)
            Me.columnFormulaType = New Global.System.Data.DataColumn("FormulaType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormulaType)
            Me.columnFixAmount = New Global.System.Data.DataColumn("FixAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFixAmount)
            Me.columnIsPerDay = New Global.System.Data.DataColumn("IsPerDay", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPerDay)
            Me.columnPercent = New Global.System.Data.DataColumn("Percent", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent)
            Me.columnAllowanceBasedOn = New Global.System.Data.DataColumn("AllowanceBasedOn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowanceBasedOn)
            Me.columnConsiderProcessMonth = New Global.System.Data.DataColumn("ConsiderProcessMonth", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsiderProcessMonth)
            Me.columnPeriodStartDate = New Global.System.Data.DataColumn("PeriodStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriodStartDate)
            Me.columnPeriodEndDate = New Global.System.Data.DataColumn("PeriodEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriodEndDate)
            Me.columnSlabBasedOn = New Global.System.Data.DataColumn("SlabBasedOn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlabBasedOn)
            Me.columnValueType = New Global.System.Data.DataColumn("ValueType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValueType)
            Me.columnBasicType = New Global.System.Data.DataColumn("BasicType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasicType)
            Me.columnBasedOnBasicType = New Global.System.Data.DataColumn("BasedOnBasicType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasedOnBasicType)
            Me.columnSlabElseAmt = New Global.System.Data.DataColumn("SlabElseAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlabElseAmt)
            Me.columnIsProductionBased = New Global.System.Data.DataColumn("IsProductionBased", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsProductionBased)
            Me.columnTargetUnits = New Global.System.Data.DataColumn("TargetUnits", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTargetUnits)
            Me.columnUnitID = New Global.System.Data.DataColumn("UnitID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.columnRateIf = New Global.System.Data.DataColumn("RateIf", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRateIf)
            Me.columnRateElse = New Global.System.Data.DataColumn("RateElse", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRateElse)
            Me.columnConsiderCumulativeCalculation = New Global.System.Data.DataColumn("ConsiderCumulativeCalculation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsiderCumulativeCalculation)
            Me.columnCurrentSubTotalFormulaType = New Global.System.Data.DataColumn("CurrentSubTotalFormulaType", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentSubTotalFormulaType)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1
            Me.columnID.AutoIncrementStep = 1
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnIsBlocked.AllowDBNull = false
            Me.columnPymtHeadID.AllowDBNull = false
            Me.columnFormulaStartDate.AllowDBNull = false
            Me.columnFormulaEndDate.AllowDBNull = false
            Me.columnApplyToAll.AllowDBNull = false
            Me.columnLocationID.AllowDBNull = false
            Me.columnCategoryID.AllowDBNull = false
            Me.columnDepartmentID.AllowDBNull = false
            Me.columnDesignationID.AllowDBNull = false
            Me.columnGradeID.AllowDBNull = false
            Me.columnEmpID.AllowDBNull = false
            Me.columnMinAmount.AllowDBNull = false
            Me.columnMaxAmount.AllowDBNull = false
            Me.columnRoundOffLevel.AllowDBNull = false
            Me.columnIsAttendanceBased.AllowDBNull = false
            Me.columnAttendLeaves.AllowDBNull = false
            Me.columnLimitDays.AllowDBNull = false
            Me.columnCheckPass.AllowDBNull = false
            Me.columnCheckFail.AllowDBNull = false
            Me.columnCalcActualDays.AllowDBNull = false
            Me.columnFormulaType.AllowDBNull = false
            Me.columnFixAmount.AllowDBNull = false
            Me.columnIsPerDay.AllowDBNull = false
            Me.columnPercent.AllowDBNull = false
            Me.columnAllowanceBasedOn.AllowDBNull = false
            Me.columnConsiderProcessMonth.AllowDBNull = false
            Me.columnPeriodStartDate.AllowDBNull = false
            Me.columnPeriodEndDate.AllowDBNull = false
            Me.columnSlabBasedOn.AllowDBNull = false
            Me.columnValueType.AllowDBNull = false
            Me.columnBasicType.AllowDBNull = false
            Me.columnBasedOnBasicType.AllowDBNull = false
            Me.columnSlabElseAmt.AllowDBNull = false
            Me.columnIsProductionBased.AllowDBNull = false
            Me.columnTargetUnits.AllowDBNull = false
            Me.columnUnitID.AllowDBNull = false
            Me.columnRateIf.AllowDBNull = false
            Me.columnRateElse.AllowDBNull = false
            Me.columnConsiderCumulativeCalculation.AllowDBNull = false
            Me.columnCurrentSubTotalFormulaType.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_PaymentHeadFormulaTableRow() As PayRoll_PaymentHeadFormulaTableRow
            Return CType(Me.NewRow,PayRoll_PaymentHeadFormulaTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_PaymentHeadFormulaTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_PaymentHeadFormulaTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_PaymentHeadFormulaTableRowChanged(Me, New PayRoll_PaymentHeadFormulaTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadFormulaTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_PaymentHeadFormulaTableRowChanging(Me, New PayRoll_PaymentHeadFormulaTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadFormulaTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_PaymentHeadFormulaTableRowDeleted(Me, New PayRoll_PaymentHeadFormulaTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadFormulaTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_PaymentHeadFormulaTableRowDeleting(Me, New PayRoll_PaymentHeadFormulaTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadFormulaTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_PaymentHeadFormulaTableRow(ByVal row As PayRoll_PaymentHeadFormulaTableRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaymentHeadsDataset = New PaymentHeadsDataset()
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
            attribute2.FixedValue = "PayRoll_PaymentHeadFormulaTableDataTable"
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
    Public Class PayRoll_PaymentHeadSlabDetailsTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of PayRoll_PaymentHeadSlabDetailsTableRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnFormulaID As Global.System.Data.DataColumn
        
        Private columnStartAmount As Global.System.Data.DataColumn
        
        Private columnEndAmount As Global.System.Data.DataColumn
        
        Private columnValue As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PayRoll_PaymentHeadSlabDetailsTable"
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
        Public ReadOnly Property FormulaIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormulaID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValue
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PayRoll_PaymentHeadSlabDetailsTableRow
            Get
                Return CType(Me.Rows(index),PayRoll_PaymentHeadSlabDetailsTableRow)
            End Get
        End Property
        
        Public Event PayRoll_PaymentHeadSlabDetailsTableRowChanging As PayRoll_PaymentHeadSlabDetailsTableRowChangeEventHandler
        
        Public Event PayRoll_PaymentHeadSlabDetailsTableRowChanged As PayRoll_PaymentHeadSlabDetailsTableRowChangeEventHandler
        
        Public Event PayRoll_PaymentHeadSlabDetailsTableRowDeleting As PayRoll_PaymentHeadSlabDetailsTableRowChangeEventHandler
        
        Public Event PayRoll_PaymentHeadSlabDetailsTableRowDeleted As PayRoll_PaymentHeadSlabDetailsTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPayRoll_PaymentHeadSlabDetailsTableRow(ByVal row As PayRoll_PaymentHeadSlabDetailsTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPayRoll_PaymentHeadSlabDetailsTableRow(ByVal FormulaID As Integer, ByVal StartAmount As Decimal, ByVal EndAmount As Decimal, ByVal Value As Decimal) As PayRoll_PaymentHeadSlabDetailsTableRow
            Dim rowPayRoll_PaymentHeadSlabDetailsTableRow As PayRoll_PaymentHeadSlabDetailsTableRow = CType(Me.NewRow,PayRoll_PaymentHeadSlabDetailsTableRow)
            rowPayRoll_PaymentHeadSlabDetailsTableRow.ItemArray = New Object() {Nothing, FormulaID, StartAmount, EndAmount, Value}
            Me.Rows.Add(rowPayRoll_PaymentHeadSlabDetailsTableRow)
            Return rowPayRoll_PaymentHeadSlabDetailsTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As PayRoll_PaymentHeadSlabDetailsTableRow
            Return CType(Me.Rows.Find(New Object() {ID}),PayRoll_PaymentHeadSlabDetailsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayRoll_PaymentHeadSlabDetailsTableDataTable = CType(MyBase.Clone,PayRoll_PaymentHeadSlabDetailsTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayRoll_PaymentHeadSlabDetailsTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnFormulaID = MyBase.Columns("FormulaID")
            Me.columnStartAmount = MyBase.Columns("StartAmount")
            Me.columnEndAmount = MyBase.Columns("EndAmount")
            Me.columnValue = MyBase.Columns("Value")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnFormulaID = New Global.System.Data.DataColumn("FormulaID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormulaID)
            Me.columnStartAmount = New Global.System.Data.DataColumn("StartAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartAmount)
            Me.columnEndAmount = New Global.System.Data.DataColumn("EndAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndAmount)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1
            Me.columnID.AutoIncrementStep = 1
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnFormulaID.AllowDBNull = false
            Me.columnStartAmount.AllowDBNull = false
            Me.columnEndAmount.AllowDBNull = false
            Me.columnValue.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPayRoll_PaymentHeadSlabDetailsTableRow() As PayRoll_PaymentHeadSlabDetailsTableRow
            Return CType(Me.NewRow,PayRoll_PaymentHeadSlabDetailsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PayRoll_PaymentHeadSlabDetailsTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PayRoll_PaymentHeadSlabDetailsTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PayRoll_PaymentHeadSlabDetailsTableRowChanged(Me, New PayRoll_PaymentHeadSlabDetailsTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadSlabDetailsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PayRoll_PaymentHeadSlabDetailsTableRowChanging(Me, New PayRoll_PaymentHeadSlabDetailsTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadSlabDetailsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PayRoll_PaymentHeadSlabDetailsTableRowDeleted(Me, New PayRoll_PaymentHeadSlabDetailsTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadSlabDetailsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PayRoll_PaymentHeadSlabDetailsTableRowDeleting(Me, New PayRoll_PaymentHeadSlabDetailsTableRowChangeEvent(CType(e.Row,PayRoll_PaymentHeadSlabDetailsTableRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePayRoll_PaymentHeadSlabDetailsTableRow(ByVal row As PayRoll_PaymentHeadSlabDetailsTableRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaymentHeadsDataset = New PaymentHeadsDataset()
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
            attribute2.FixedValue = "PayRoll_PaymentHeadSlabDetailsTableDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_PaymentHeadsTableRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_PaymentHeadsTable As PayRoll_PaymentHeadsTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_PaymentHeadsTable = CType(Me.Table,PayRoll_PaymentHeadsTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsDeduction() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.IsDeductionColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.IsDeductionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.NameColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MatchText() As String
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.MatchTextColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.MatchTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Abbr() As String
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.AbbrColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.AbbrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrintName() As String
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.PrintNameColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.PrintNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaxPercent() As Double
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.TaxPercentColumn),Double)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.TaxPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaxSign() As Byte
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.TaxSignColumn),Byte)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.TaxSignColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsBlocked() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.IsBlockedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.IsBlockedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsSystemDefined() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.IsSystemDefinedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.IsSystemDefinedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InternalID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.InternalIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.InternalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AffectsESIC() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.AffectsESICColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.AffectsESICColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AffectsPF() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.AffectsPFColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.AffectsPFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsRs() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.IsRsColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.IsRsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UseForGratuity() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.UseForGratuityColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.UseForGratuityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlterID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.AlterIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.AlterIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RemoteID() As String
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.RemoteIDColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.RemoteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModifiedDateTime() As Date
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.ModifiedDateTimeColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.ModifiedDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.UserIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrintInPaySlip() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.PrintInPaySlipColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.PrintInPaySlipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Taxable() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.TaxableColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.TaxableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LedgerID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadsTable.LedgerIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadsTable.LedgerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsDeductionNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.IsDeductionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsDeductionNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.IsDeductionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMatchTextNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.MatchTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMatchTextNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.MatchTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAbbrNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.AbbrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAbbrNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.AbbrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrintNameNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.PrintNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrintNameNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.PrintNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxPercentNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.TaxPercentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxPercentNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.TaxPercentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxSignNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.TaxSignColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxSignNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.TaxSignColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsBlockedNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.IsBlockedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsBlockedNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.IsBlockedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsSystemDefinedNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.IsSystemDefinedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsSystemDefinedNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.IsSystemDefinedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInternalIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.InternalIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInternalIDNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.InternalIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAffectsESICNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.AffectsESICColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAffectsESICNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.AffectsESICColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAffectsPFNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.AffectsPFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAffectsPFNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.AffectsPFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsRsNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.IsRsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsRsNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.IsRsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUseForGratuityNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.UseForGratuityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUseForGratuityNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.UseForGratuityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlterIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.AlterIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlterIDNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.AlterIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRemoteIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.RemoteIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRemoteIDNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.RemoteIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModifiedDateTimeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.ModifiedDateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModifiedDateTimeNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.ModifiedDateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrintInPaySlipNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.PrintInPaySlipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrintInPaySlipNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.PrintInPaySlipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxableNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.TaxableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxableNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.TaxableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLedgerIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadsTable.LedgerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLedgerIDNull()
            Me(Me.tablePayRoll_PaymentHeadsTable.LedgerIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_PaymentHeadFormulaTableRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_PaymentHeadFormulaTable As PayRoll_PaymentHeadFormulaTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_PaymentHeadFormulaTable = CType(Me.Table,PayRoll_PaymentHeadFormulaTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsBlocked() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsBlockedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsBlockedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PymtHeadID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.PymtHeadIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.PymtHeadIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FormulaStartDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaStartDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FormulaEndDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaEndDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ApplyToAll() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.ApplyToAllColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.ApplyToAllColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.LocationIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.LocationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.CategoryIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.CategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DepartmentID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.DepartmentIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.DepartmentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DesignationID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.DesignationIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.DesignationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GradeID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.GradeIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.GradeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.EmpIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinAmount() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.MinAmountColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.MinAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxAmount() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.MaxAmountColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.MaxAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RoundOffLevel() As Short
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.RoundOffLevelColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.RoundOffLevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsAttendanceBased() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsAttendanceBasedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsAttendanceBasedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttendLeaves() As String
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.AttendLeavesColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.AttendLeavesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LimitDays() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.LimitDaysColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.LimitDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CheckPass() As Short
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.CheckPassColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.CheckPassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CheckFail() As Short
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.CheckFailColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.CheckFailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CalcActualDays() As Byte
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.CalcActualDaysColumn),Byte)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.CalcActualDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FormulaType() As Short
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaTypeColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FixAmount() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.FixAmountColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.FixAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsPerDay() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsPerDayColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsPerDayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Percent() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.PercentColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.PercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllowanceBasedOn() As String
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.AllowanceBasedOnColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.AllowanceBasedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsiderProcessMonth() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.ConsiderProcessMonthColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.ConsiderProcessMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PeriodStartDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.PeriodStartDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.PeriodStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PeriodEndDate() As Date
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.PeriodEndDateColumn),Date)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.PeriodEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlabBasedOn() As String
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.SlabBasedOnColumn),String)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.SlabBasedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValueType() As Short
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.ValueTypeColumn),Short)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.ValueTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BasicType() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.BasicTypeColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.BasicTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BasedOnBasicType() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.BasedOnBasicTypeColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.BasedOnBasicTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlabElseAmt() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.SlabElseAmtColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.SlabElseAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsProductionBased() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsProductionBasedColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsProductionBasedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TargetUnits() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.TargetUnitsColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.TargetUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.UnitIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.UnitIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RateIf() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.RateIfColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.RateIfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RateElse() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.RateElseColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.RateElseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsiderCumulativeCalculation() As Boolean
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.ConsiderCumulativeCalculationColumn),Boolean)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.ConsiderCumulativeCalculationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentSubTotalFormulaType() As Byte
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadFormulaTable.CurrentSubTotalFormulaTypeColumn),Byte)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadFormulaTable.CurrentSubTotalFormulaTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsBlockedNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.IsBlockedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsBlockedNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsBlockedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPymtHeadIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.PymtHeadIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPymtHeadIDNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.PymtHeadIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFormulaStartDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFormulaStartDateNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaStartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFormulaEndDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFormulaEndDateNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsApplyToAllNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.ApplyToAllColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetApplyToAllNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.ApplyToAllColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.LocationIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationIDNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.LocationIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.CategoryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryIDNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.CategoryIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDepartmentIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.DepartmentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDepartmentIDNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.DepartmentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesignationIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.DesignationIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesignationIDNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.DesignationIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGradeIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.GradeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGradeIDNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.GradeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIDNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinAmountNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.MinAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinAmountNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.MinAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxAmountNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.MaxAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxAmountNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.MaxAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoundOffLevelNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.RoundOffLevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoundOffLevelNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.RoundOffLevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsAttendanceBasedNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.IsAttendanceBasedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsAttendanceBasedNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsAttendanceBasedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttendLeavesNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.AttendLeavesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttendLeavesNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.AttendLeavesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLimitDaysNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.LimitDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLimitDaysNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.LimitDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCheckPassNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.CheckPassColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCheckPassNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.CheckPassColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCheckFailNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.CheckFailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCheckFailNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.CheckFailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalcActualDaysNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.CalcActualDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalcActualDaysNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.CalcActualDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFormulaTypeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFormulaTypeNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.FormulaTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFixAmountNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.FixAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFixAmountNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.FixAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsPerDayNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.IsPerDayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsPerDayNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsPerDayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPercentNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.PercentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPercentNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.PercentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAllowanceBasedOnNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.AllowanceBasedOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAllowanceBasedOnNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.AllowanceBasedOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsiderProcessMonthNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.ConsiderProcessMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsiderProcessMonthNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.ConsiderProcessMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPeriodStartDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.PeriodStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPeriodStartDateNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.PeriodStartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPeriodEndDateNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.PeriodEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPeriodEndDateNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.PeriodEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlabBasedOnNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.SlabBasedOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlabBasedOnNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.SlabBasedOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueTypeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.ValueTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueTypeNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.ValueTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBasicTypeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.BasicTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBasicTypeNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.BasicTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBasedOnBasicTypeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.BasedOnBasicTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBasedOnBasicTypeNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.BasedOnBasicTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlabElseAmtNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.SlabElseAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlabElseAmtNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.SlabElseAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsProductionBasedNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.IsProductionBasedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsProductionBasedNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.IsProductionBasedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTargetUnitsNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.TargetUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTargetUnitsNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.TargetUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.UnitIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitIDNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.UnitIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateIfNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.RateIfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateIfNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.RateIfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateElseNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.RateElseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateElseNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.RateElseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsiderCumulativeCalculationNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.ConsiderCumulativeCalculationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsiderCumulativeCalculationNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.ConsiderCumulativeCalculationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentSubTotalFormulaTypeNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadFormulaTable.CurrentSubTotalFormulaTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentSubTotalFormulaTypeNull()
            Me(Me.tablePayRoll_PaymentHeadFormulaTable.CurrentSubTotalFormulaTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_PaymentHeadSlabDetailsTableRow
        Inherits Global.System.Data.DataRow
        
        Private tablePayRoll_PaymentHeadSlabDetailsTable As PayRoll_PaymentHeadSlabDetailsTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePayRoll_PaymentHeadSlabDetailsTable = CType(Me.Table,PayRoll_PaymentHeadSlabDetailsTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FormulaID() As Integer
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.FormulaIDColumn),Integer)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.FormulaIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartAmount() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.StartAmountColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.StartAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndAmount() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.EndAmountColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.EndAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As Decimal
            Get
                Return CType(Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.ValueColumn),Decimal)
            End Get
            Set
                Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFormulaIDNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadSlabDetailsTable.FormulaIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFormulaIDNull()
            Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.FormulaIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartAmountNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadSlabDetailsTable.StartAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartAmountNull()
            Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.StartAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndAmountNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadSlabDetailsTable.EndAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndAmountNull()
            Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.EndAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tablePayRoll_PaymentHeadSlabDetailsTable.ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueNull()
            Me(Me.tablePayRoll_PaymentHeadSlabDetailsTable.ValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_PaymentHeadsTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_PaymentHeadsTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_PaymentHeadsTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_PaymentHeadsTableRow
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
    Public Class PayRoll_PaymentHeadFormulaTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_PaymentHeadFormulaTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_PaymentHeadFormulaTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_PaymentHeadFormulaTableRow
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
    Public Class PayRoll_PaymentHeadSlabDetailsTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PayRoll_PaymentHeadSlabDetailsTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PayRoll_PaymentHeadSlabDetailsTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PayRoll_PaymentHeadSlabDetailsTableRow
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
    
    Public Delegate Sub PayRoll_PaymentHeadFormulaTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_PaymentHeadFormulaTableRowChangeEvent)
    
    Public Delegate Sub PayRoll_PaymentHeadSlabDetailsTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_PaymentHeadSlabDetailsTableRowChangeEvent)
    
    Public Delegate Sub PayRoll_PaymentHeadsTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_PaymentHeadsTableRowChangeEvent)
End Class
