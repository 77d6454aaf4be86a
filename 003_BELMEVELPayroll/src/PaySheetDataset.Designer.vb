'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PaySheetDataset"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class PaySheetDataset
    Inherits Global.System.Data.DataSet
    
    Private tableMainPaySheet As MainPaySheetDataTable
    
    Private tableAllowances As AllowancesDataTable
    
    Private tableDeductions As DeductionsDataTable
    
    Private tableExtraDetails As ExtraDetailsDataTable
    
    Private tableLeaveDetails As LeaveDetailsDataTable
    
    Private tableLoanDetails As LoanDetailsDataTable
    
    Private tableSubTotalPaymentHeads As SubTotalPaymentHeadsDataTable
    
    Private relationMainPaySheet_Allowances As Global.System.Data.DataRelation
    
    Private relationMainPaySheet_Deductions As Global.System.Data.DataRelation
    
    Private relationMainPaySheet_ExtraDetails As Global.System.Data.DataRelation
    
    Private relationExtraDetails_LeaveDetails As Global.System.Data.DataRelation
    
    Private relationExtraDetails_LoanDetails As Global.System.Data.DataRelation
    
    Private relationMainPaySheet_SubTotalPaymentHeads As Global.System.Data.DataRelation
    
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
            Me.AddTypedTables(ds)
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
    Public ReadOnly Property MainPaySheet() As MainPaySheetDataTable
        Get
            Return Me.tableMainPaySheet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Allowances() As AllowancesDataTable
        Get
            Return Me.tableAllowances
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Deductions() As DeductionsDataTable
        Get
            Return Me.tableDeductions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExtraDetails() As ExtraDetailsDataTable
        Get
            Return Me.tableExtraDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LeaveDetails() As LeaveDetailsDataTable
        Get
            Return Me.tableLeaveDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LoanDetails() As LoanDetailsDataTable
        Get
            Return Me.tableLoanDetails
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SubTotalPaymentHeads() As SubTotalPaymentHeadsDataTable
        Get
            Return Me.tableSubTotalPaymentHeads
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
        Dim cln As PaySheetDataset = CType(MyBase.Clone,PaySheetDataset)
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
            Me.AddTypedTables(ds)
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
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub AddTypedTables(ByVal ds As Global.System.Data.DataSet)
        If (Not (ds.Tables("MainPaySheet")) Is Nothing) Then
            MyBase.Tables.Add(New MainPaySheetDataTable(ds.Tables("MainPaySheet")))
        End If
        If (Not (ds.Tables("Allowances")) Is Nothing) Then
            MyBase.Tables.Add(New AllowancesDataTable(ds.Tables("Allowances")))
        End If
        If (Not (ds.Tables("Deductions")) Is Nothing) Then
            MyBase.Tables.Add(New DeductionsDataTable(ds.Tables("Deductions")))
        End If
        If (Not (ds.Tables("ExtraDetails")) Is Nothing) Then
            MyBase.Tables.Add(New ExtraDetailsDataTable(ds.Tables("ExtraDetails")))
        End If
        If (Not (ds.Tables("LeaveDetails")) Is Nothing) Then
            MyBase.Tables.Add(New LeaveDetailsDataTable(ds.Tables("LeaveDetails")))
        End If
        If (Not (ds.Tables("LoanDetails")) Is Nothing) Then
            MyBase.Tables.Add(New LoanDetailsDataTable(ds.Tables("LoanDetails")))
        End If
        If (Not (ds.Tables("SubTotalPaymentHeads")) Is Nothing) Then
            MyBase.Tables.Add(New SubTotalPaymentHeadsDataTable(ds.Tables("SubTotalPaymentHeads")))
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
        Me.tableMainPaySheet = CType(MyBase.Tables("MainPaySheet"),MainPaySheetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMainPaySheet) Is Nothing) Then
                Me.tableMainPaySheet.InitVars
            End If
        End If
        Me.tableAllowances = CType(MyBase.Tables("Allowances"),AllowancesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAllowances) Is Nothing) Then
                Me.tableAllowances.InitVars
            End If
        End If
        Me.tableDeductions = CType(MyBase.Tables("Deductions"),DeductionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDeductions) Is Nothing) Then
                Me.tableDeductions.InitVars
            End If
        End If
        Me.tableExtraDetails = CType(MyBase.Tables("ExtraDetails"),ExtraDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExtraDetails) Is Nothing) Then
                Me.tableExtraDetails.InitVars
            End If
        End If
        Me.tableLeaveDetails = CType(MyBase.Tables("LeaveDetails"),LeaveDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLeaveDetails) Is Nothing) Then
                Me.tableLeaveDetails.InitVars
            End If
        End If
        Me.tableLoanDetails = CType(MyBase.Tables("LoanDetails"),LoanDetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLoanDetails) Is Nothing) Then
                Me.tableLoanDetails.InitVars
            End If
        End If
        Me.tableSubTotalPaymentHeads = CType(MyBase.Tables("SubTotalPaymentHeads"),SubTotalPaymentHeadsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubTotalPaymentHeads) Is Nothing) Then
                Me.tableSubTotalPaymentHeads.InitVars
            End If
        End If
        Me.relationMainPaySheet_Allowances = Me.Relations("MainPaySheet_Allowances")
        Me.relationMainPaySheet_Deductions = Me.Relations("MainPaySheet_Deductions")
        Me.relationMainPaySheet_ExtraDetails = Me.Relations("MainPaySheet_ExtraDetails")
        Me.relationExtraDetails_LeaveDetails = Me.Relations("ExtraDetails_LeaveDetails")
        Me.relationExtraDetails_LoanDetails = Me.Relations("ExtraDetails_LoanDetails")
        Me.relationMainPaySheet_SubTotalPaymentHeads = Me.Relations("MainPaySheet_SubTotalPaymentHeads")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "PaySheetDataset"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/PaySheetDataset.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMainPaySheet = New MainPaySheetDataTable()
        MyBase.Tables.Add(Me.tableMainPaySheet)
        Me.tableAllowances = New AllowancesDataTable()
        MyBase.Tables.Add(Me.tableAllowances)
        Me.tableDeductions = New DeductionsDataTable()
        MyBase.Tables.Add(Me.tableDeductions)
        Me.tableExtraDetails = New ExtraDetailsDataTable()
        MyBase.Tables.Add(Me.tableExtraDetails)
        Me.tableLeaveDetails = New LeaveDetailsDataTable()
        MyBase.Tables.Add(Me.tableLeaveDetails)
        Me.tableLoanDetails = New LoanDetailsDataTable()
        MyBase.Tables.Add(Me.tableLoanDetails)
        Me.tableSubTotalPaymentHeads = New SubTotalPaymentHeadsDataTable()
        MyBase.Tables.Add(Me.tableSubTotalPaymentHeads)
        Me.relationMainPaySheet_Allowances = New Global.System.Data.DataRelation("MainPaySheet_Allowances", New Global.System.Data.DataColumn() {Me.tableMainPaySheet.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAllowances.ParentIDColumn}, false)
        Me.Relations.Add(Me.relationMainPaySheet_Allowances)
        Me.relationMainPaySheet_Deductions = New Global.System.Data.DataRelation("MainPaySheet_Deductions", New Global.System.Data.DataColumn() {Me.tableMainPaySheet.IDColumn}, New Global.System.Data.DataColumn() {Me.tableDeductions.ParentIDColumn}, false)
        Me.Relations.Add(Me.relationMainPaySheet_Deductions)
        Me.relationMainPaySheet_ExtraDetails = New Global.System.Data.DataRelation("MainPaySheet_ExtraDetails", New Global.System.Data.DataColumn() {Me.tableMainPaySheet.IDColumn}, New Global.System.Data.DataColumn() {Me.tableExtraDetails.ParentIDColumn}, false)
        Me.Relations.Add(Me.relationMainPaySheet_ExtraDetails)
        Me.relationExtraDetails_LeaveDetails = New Global.System.Data.DataRelation("ExtraDetails_LeaveDetails", New Global.System.Data.DataColumn() {Me.tableExtraDetails.IDColumn}, New Global.System.Data.DataColumn() {Me.tableLeaveDetails.ExtraDetailsIDColumn}, false)
        Me.Relations.Add(Me.relationExtraDetails_LeaveDetails)
        Me.relationExtraDetails_LoanDetails = New Global.System.Data.DataRelation("ExtraDetails_LoanDetails", New Global.System.Data.DataColumn() {Me.tableExtraDetails.IDColumn}, New Global.System.Data.DataColumn() {Me.tableLoanDetails.ExtraDetailsIDColumn}, false)
        Me.Relations.Add(Me.relationExtraDetails_LoanDetails)
        Me.relationMainPaySheet_SubTotalPaymentHeads = New Global.System.Data.DataRelation("MainPaySheet_SubTotalPaymentHeads", New Global.System.Data.DataColumn() {Me.tableMainPaySheet.IDColumn}, New Global.System.Data.DataColumn() {Me.tableSubTotalPaymentHeads.ParentIDColumn}, false)
        Me.Relations.Add(Me.relationMainPaySheet_SubTotalPaymentHeads)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMainPaySheet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAllowances() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDeductions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExtraDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLeaveDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLoanDetails() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSubTotalPaymentHeads() As Boolean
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
        Dim ds As PaySheetDataset = New PaySheetDataset()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub MainPaySheetRowChangeEventHandler(ByVal sender As Object, ByVal e As MainPaySheetRowChangeEvent)
    
    Public Delegate Sub AllowancesRowChangeEventHandler(ByVal sender As Object, ByVal e As AllowancesRowChangeEvent)
    
    Public Delegate Sub DeductionsRowChangeEventHandler(ByVal sender As Object, ByVal e As DeductionsRowChangeEvent)
    
    Public Delegate Sub ExtraDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As ExtraDetailsRowChangeEvent)
    
    Public Delegate Sub LeaveDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As LeaveDetailsRowChangeEvent)
    
    Public Delegate Sub LoanDetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As LoanDetailsRowChangeEvent)
    
    Public Delegate Sub SubTotalPaymentHeadsRowChangeEventHandler(ByVal sender As Object, ByVal e As SubTotalPaymentHeadsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class MainPaySheetDataTable
        Inherits Global.System.Data.TypedTableBase(Of MainPaySheetRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnEmpID As Global.System.Data.DataColumn
        
        Private columnEmpName As Global.System.Data.DataColumn
        
        Private columnEmpClassID As Global.System.Data.DataColumn
        
        Private columnEmpClass As Global.System.Data.DataColumn
        
        Private columnEmpNo As Global.System.Data.DataColumn
        
        Private columnYearAndMonth As Global.System.Data.DataColumn
        
        Private columnBasicSalary As Global.System.Data.DataColumn
        
        Private columnCalculatedSalary As Global.System.Data.DataColumn
        
        Private columnGrossSalary As Global.System.Data.DataColumn
        
        Private columnNetSalary As Global.System.Data.DataColumn
        
        Private columnTotalEarnings As Global.System.Data.DataColumn
        
        Private columnNetTotalEarnings As Global.System.Data.DataColumn
        
        Private columnTotalDeductions As Global.System.Data.DataColumn
        
        Private columnOverTimeAmount As Global.System.Data.DataColumn
        
        Private columnDepartment As Global.System.Data.DataColumn
        
        Private columnDesignation As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnBankName As Global.System.Data.DataColumn
        
        Private columnAccountNumber As Global.System.Data.DataColumn
        
        Private columnBranch As Global.System.Data.DataColumn
        
        Private columnTotalLoanInterest As Global.System.Data.DataColumn
        
        Private columnAttendance As Global.System.Data.DataColumn
        
        Private columnSalaryBasedOn As Global.System.Data.DataColumn
        
        Private columnOTHrs As Global.System.Data.DataColumn
        
        Private columnDateOfJoining As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MainPaySheet"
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
        Public ReadOnly Property EmpNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpClassIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpClassID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpClassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpClass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YearAndMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYearAndMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BasicSalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasicSalary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CalculatedSalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalculatedSalary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GrossSalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossSalary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NetSalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetSalary
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalEarningsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalEarnings
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NetTotalEarningsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetTotalEarnings
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalDeductionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalDeductions
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OverTimeAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverTimeAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DepartmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepartment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DesignationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BankNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BranchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBranch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalLoanInterestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalLoanInterest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AttendanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttendance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalaryBasedOnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalaryBasedOn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OTHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateOfJoiningColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateOfJoining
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MainPaySheetRow
            Get
                Return CType(Me.Rows(index),MainPaySheetRow)
            End Get
        End Property
        
        Public Event MainPaySheetRowChanging As MainPaySheetRowChangeEventHandler
        
        Public Event MainPaySheetRowChanged As MainPaySheetRowChangeEventHandler
        
        Public Event MainPaySheetRowDeleting As MainPaySheetRowChangeEventHandler
        
        Public Event MainPaySheetRowDeleted As MainPaySheetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMainPaySheetRow(ByVal row As MainPaySheetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMainPaySheetRow( _
                    ByVal EmpID As Long,  _
                    ByVal EmpName As String,  _
                    ByVal EmpClassID As Long,  _
                    ByVal EmpClass As String,  _
                    ByVal EmpNo As String,  _
                    ByVal YearAndMonth As String,  _
                    ByVal BasicSalary As Double,  _
                    ByVal CalculatedSalary As Double,  _
                    ByVal GrossSalary As Double,  _
                    ByVal NetSalary As Double,  _
                    ByVal TotalEarnings As Double,  _
                    ByVal NetTotalEarnings As Double,  _
                    ByVal TotalDeductions As Double,  _
                    ByVal OverTimeAmount As Double,  _
                    ByVal Department As String,  _
                    ByVal Designation As String,  _
                    ByVal Location As String,  _
                    ByVal BankName As String,  _
                    ByVal AccountNumber As String,  _
                    ByVal Branch As String,  _
                    ByVal TotalLoanInterest As Double,  _
                    ByVal Attendance As String,  _
                    ByVal SalaryBasedOn As String,  _
                    ByVal OTHrs As String,  _
                    ByVal DateOfJoining As Date) As MainPaySheetRow
            Dim rowMainPaySheetRow As MainPaySheetRow = CType(Me.NewRow,MainPaySheetRow)
            rowMainPaySheetRow.ItemArray = New Object() {Nothing, EmpID, EmpName, EmpClassID, EmpClass, EmpNo, YearAndMonth, BasicSalary, CalculatedSalary, GrossSalary, NetSalary, TotalEarnings, NetTotalEarnings, TotalDeductions, OverTimeAmount, Department, Designation, Location, BankName, AccountNumber, Branch, TotalLoanInterest, Attendance, SalaryBasedOn, OTHrs, DateOfJoining}
            Me.Rows.Add(rowMainPaySheetRow)
            Return rowMainPaySheetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Long) As MainPaySheetRow
            Return CType(Me.Rows.Find(New Object() {ID}),MainPaySheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MainPaySheetDataTable = CType(MyBase.Clone,MainPaySheetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MainPaySheetDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnEmpID = MyBase.Columns("EmpID")
            Me.columnEmpName = MyBase.Columns("EmpName")
            Me.columnEmpClassID = MyBase.Columns("EmpClassID")
            Me.columnEmpClass = MyBase.Columns("EmpClass")
            Me.columnEmpNo = MyBase.Columns("EmpNo")
            Me.columnYearAndMonth = MyBase.Columns("YearAndMonth")
            Me.columnBasicSalary = MyBase.Columns("BasicSalary")
            Me.columnCalculatedSalary = MyBase.Columns("CalculatedSalary")
            Me.columnGrossSalary = MyBase.Columns("GrossSalary")
            Me.columnNetSalary = MyBase.Columns("NetSalary")
            Me.columnTotalEarnings = MyBase.Columns("TotalEarnings")
            Me.columnNetTotalEarnings = MyBase.Columns("NetTotalEarnings")
            Me.columnTotalDeductions = MyBase.Columns("TotalDeductions")
            Me.columnOverTimeAmount = MyBase.Columns("OverTimeAmount")
            Me.columnDepartment = MyBase.Columns("Department")
            Me.columnDesignation = MyBase.Columns("Designation")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnAccountNumber = MyBase.Columns("AccountNumber")
            Me.columnBranch = MyBase.Columns("Branch")
            Me.columnTotalLoanInterest = MyBase.Columns("TotalLoanInterest")
            Me.columnAttendance = MyBase.Columns("Attendance")
            Me.columnSalaryBasedOn = MyBase.Columns("SalaryBasedOn")
            Me.columnOTHrs = MyBase.Columns("OTHrs")
            Me.columnDateOfJoining = MyBase.Columns("DateOfJoining")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnEmpID = New Global.System.Data.DataColumn("EmpID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpID)
            Me.columnEmpName = New Global.System.Data.DataColumn("EmpName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpName)
            Me.columnEmpClassID = New Global.System.Data.DataColumn("EmpClassID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpClassID)
            Me.columnEmpClass = New Global.System.Data.DataColumn("EmpClass", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpClass)
            Me.columnEmpNo = New Global.System.Data.DataColumn("EmpNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpNo)
            Me.columnYearAndMonth = New Global.System.Data.DataColumn("YearAndMonth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYearAndMonth)
            Me.columnBasicSalary = New Global.System.Data.DataColumn("BasicSalary", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBasicSalary)
            Me.columnCalculatedSalary = New Global.System.Data.DataColumn("CalculatedSalary", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalculatedSalary)
            Me.columnGrossSalary = New Global.System.Data.DataColumn("GrossSalary", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossSalary)
            Me.columnNetSalary = New Global.System.Data.DataColumn("NetSalary", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetSalary)
            Me.columnTotalEarnings = New Global.System.Data.DataColumn("TotalEarnings", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalEarnings)
            Me.columnNetTotalEarnings = New Global.System.Data.DataColumn("NetTotalEarnings", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetTotalEarnings)
            Me.columnTotalDeductions = New Global.System.Data.DataColumn("TotalDeductions", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalDeductions)
            Me.columnOverTimeAmount = New Global.System.Data.DataColumn("OverTimeAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverTimeAmount)
            Me.columnDepartment = New Global.System.Data.DataColumn("Department", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartment)
            Me.columnDesignation = New Global.System.Data.DataColumn("Designation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignation)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnAccountNumber = New Global.System.Data.DataColumn("AccountNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNumber)
            Me.columnBranch = New Global.System.Data.DataColumn("Branch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBranch)
            Me.columnTotalLoanInterest = New Global.System.Data.DataColumn("TotalLoanInterest", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalLoanInterest)
            Me.columnAttendance = New Global.System.Data.DataColumn("Attendance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttendance)
            Me.columnSalaryBasedOn = New Global.System.Data.DataColumn("SalaryBasedOn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalaryBasedOn)
            Me.columnOTHrs = New Global.System.Data.DataColumn("OTHrs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHrs)
            Me.columnDateOfJoining = New Global.System.Data.DataColumn("DateOfJoining", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOfJoining)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMainPaySheetRow() As MainPaySheetRow
            Return CType(Me.NewRow,MainPaySheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MainPaySheetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MainPaySheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MainPaySheetRowChanged(Me, New MainPaySheetRowChangeEvent(CType(e.Row,MainPaySheetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MainPaySheetRowChanging(Me, New MainPaySheetRowChangeEvent(CType(e.Row,MainPaySheetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MainPaySheetRowDeleted(Me, New MainPaySheetRowChangeEvent(CType(e.Row,MainPaySheetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MainPaySheetRowDeleting(Me, New MainPaySheetRowChangeEvent(CType(e.Row,MainPaySheetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMainPaySheetRow(ByVal row As MainPaySheetRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaySheetDataset = New PaySheetDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            Dim index As Integer = 0
            Do While (index < dsSchema.Items.Count)
                Dim s As Global.System.Xml.Schema.XmlSchemaElement = TryCast(dsSchema.Items(index),Global.System.Xml.Schema.XmlSchemaElement)
                If ((Not (s) Is Nothing) AndAlso (s.Name = "MainPaySheet")) Then
                    sequence.Items.Add(s)
                End If
                index = (index + 1)
            Loop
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
    Public Class AllowancesDataTable
        Inherits Global.System.Data.TypedTableBase(Of AllowancesRow)
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnEmpID As Global.System.Data.DataColumn
        
        Private columnHeadName As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnIsPF As Global.System.Data.DataColumn
        
        Private columnIsESIC As Global.System.Data.DataColumn
        
        Private columnInternalID As Global.System.Data.DataColumn
        
        Private columnIsUseForGratuity As Global.System.Data.DataColumn
        
        Private columnLedgerID As Global.System.Data.DataColumn
        
        Private columnActualName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Allowances"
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
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HeadNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeadName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsPFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsESICColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsESIC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InternalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInternalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsUseForGratuityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsUseForGratuity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LedgerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLedgerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AllowancesRow
            Get
                Return CType(Me.Rows(index),AllowancesRow)
            End Get
        End Property
        
        Public Event AllowancesRowChanging As AllowancesRowChangeEventHandler
        
        Public Event AllowancesRowChanged As AllowancesRowChangeEventHandler
        
        Public Event AllowancesRowDeleting As AllowancesRowChangeEventHandler
        
        Public Event AllowancesRowDeleted As AllowancesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAllowancesRow(ByVal row As AllowancesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAllowancesRow( _
                    ByVal parentMainPaySheetRowByMainPaySheet_Allowances As MainPaySheetRow,  _
                    ByVal EmpID As Long,  _
                    ByVal HeadName As String,  _
                    ByVal Amount As Double,  _
                    ByVal IsPF As Boolean,  _
                    ByVal IsESIC As Boolean,  _
                    ByVal InternalID As Long,  _
                    ByVal IsUseForGratuity As Boolean,  _
                    ByVal LedgerID As Long,  _
                    ByVal ActualName As String) As AllowancesRow
            Dim rowAllowancesRow As AllowancesRow = CType(Me.NewRow,AllowancesRow)
            rowAllowancesRow.ItemArray = New Object() {Nothing, EmpID, HeadName, Amount, IsPF, IsESIC, InternalID, IsUseForGratuity, LedgerID, ActualName}
            If (Not (parentMainPaySheetRowByMainPaySheet_Allowances) Is Nothing) Then
                rowAllowancesRow.ParentID = parentMainPaySheetRowByMainPaySheet_Allowances.ID
            End If
            Me.Rows.Add(rowAllowancesRow)
            Return rowAllowancesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AllowancesDataTable = CType(MyBase.Clone,AllowancesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AllowancesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnEmpID = MyBase.Columns("EmpID")
            Me.columnHeadName = MyBase.Columns("HeadName")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnIsPF = MyBase.Columns("IsPF")
            Me.columnIsESIC = MyBase.Columns("IsESIC")
            Me.columnInternalID = MyBase.Columns("InternalID")
            Me.columnIsUseForGratuity = MyBase.Columns("IsUseForGratuity")
            Me.columnLedgerID = MyBase.Columns("LedgerID")
            Me.columnActualName = MyBase.Columns("ActualName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentID)
            Me.columnEmpID = New Global.System.Data.DataColumn("EmpID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpID)
            Me.columnHeadName = New Global.System.Data.DataColumn("HeadName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeadName)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnIsPF = New Global.System.Data.DataColumn("IsPF", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPF)
            Me.columnIsESIC = New Global.System.Data.DataColumn("IsESIC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsESIC)
            Me.columnInternalID = New Global.System.Data.DataColumn("InternalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInternalID)
            Me.columnIsUseForGratuity = New Global.System.Data.DataColumn("IsUseForGratuity", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsUseForGratuity)
            Me.columnLedgerID = New Global.System.Data.DataColumn("LedgerID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLedgerID)
            Me.columnActualName = New Global.System.Data.DataColumn("ActualName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualName)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAllowancesRow() As AllowancesRow
            Return CType(Me.NewRow,AllowancesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AllowancesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AllowancesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AllowancesRowChanged(Me, New AllowancesRowChangeEvent(CType(e.Row,AllowancesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AllowancesRowChanging(Me, New AllowancesRowChangeEvent(CType(e.Row,AllowancesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AllowancesRowDeleted(Me, New AllowancesRowChangeEvent(CType(e.Row,AllowancesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AllowancesRowDeleting(Me, New AllowancesRowChangeEvent(CType(e.Row,AllowancesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAllowancesRow(ByVal row As AllowancesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaySheetDataset = New PaySheetDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            Dim index As Integer = 0
            Do While (index < dsSchema.Items.Count)
                Dim s As Global.System.Xml.Schema.XmlSchemaElement = TryCast(dsSchema.Items(index),Global.System.Xml.Schema.XmlSchemaElement)
                If ((Not (s) Is Nothing) AndAlso (s.Name = "Allowances")) Then
                    sequence.Items.Add(s)
                End If
                index = (index + 1)
            Loop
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
    Public Class DeductionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of DeductionsRow)
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnEmpID As Global.System.Data.DataColumn
        
        Private columnHeadName As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnIsPF As Global.System.Data.DataColumn
        
        Private columnIsESIC As Global.System.Data.DataColumn
        
        Private columnInternalID As Global.System.Data.DataColumn
        
        Private columnLedgerID As Global.System.Data.DataColumn
        
        Private columnActualName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Deductions"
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
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HeadNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeadName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsPFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsESICColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsESIC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InternalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInternalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LedgerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLedgerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DeductionsRow
            Get
                Return CType(Me.Rows(index),DeductionsRow)
            End Get
        End Property
        
        Public Event DeductionsRowChanging As DeductionsRowChangeEventHandler
        
        Public Event DeductionsRowChanged As DeductionsRowChangeEventHandler
        
        Public Event DeductionsRowDeleting As DeductionsRowChangeEventHandler
        
        Public Event DeductionsRowDeleted As DeductionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDeductionsRow(ByVal row As DeductionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDeductionsRow( _
                    ByVal parentMainPaySheetRowByMainPaySheet_Deductions As MainPaySheetRow,  _
                    ByVal EmpID As Long,  _
                    ByVal HeadName As String,  _
                    ByVal Amount As Double,  _
                    ByVal IsPF As Boolean,  _
                    ByVal IsESIC As Boolean,  _
                    ByVal InternalID As Long,  _
                    ByVal LedgerID As Long,  _
                    ByVal ActualName As String) As DeductionsRow
            Dim rowDeductionsRow As DeductionsRow = CType(Me.NewRow,DeductionsRow)
            rowDeductionsRow.ItemArray = New Object() {Nothing, EmpID, HeadName, Amount, IsPF, IsESIC, InternalID, LedgerID, ActualName}
            If (Not (parentMainPaySheetRowByMainPaySheet_Deductions) Is Nothing) Then
                rowDeductionsRow.ParentID = parentMainPaySheetRowByMainPaySheet_Deductions.ID
            End If
            Me.Rows.Add(rowDeductionsRow)
            Return rowDeductionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DeductionsDataTable = CType(MyBase.Clone,DeductionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DeductionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnEmpID = MyBase.Columns("EmpID")
            Me.columnHeadName = MyBase.Columns("HeadName")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnIsPF = MyBase.Columns("IsPF")
            Me.columnIsESIC = MyBase.Columns("IsESIC")
            Me.columnInternalID = MyBase.Columns("InternalID")
            Me.columnLedgerID = MyBase.Columns("LedgerID")
            Me.columnActualName = MyBase.Columns("ActualName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentID)
            Me.columnEmpID = New Global.System.Data.DataColumn("EmpID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpID)
            Me.columnHeadName = New Global.System.Data.DataColumn("HeadName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeadName)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnIsPF = New Global.System.Data.DataColumn("IsPF", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPF)
            Me.columnIsESIC = New Global.System.Data.DataColumn("IsESIC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsESIC)
            Me.columnInternalID = New Global.System.Data.DataColumn("InternalID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInternalID)
            Me.columnLedgerID = New Global.System.Data.DataColumn("LedgerID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLedgerID)
            Me.columnActualName = New Global.System.Data.DataColumn("ActualName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualName)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDeductionsRow() As DeductionsRow
            Return CType(Me.NewRow,DeductionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DeductionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DeductionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DeductionsRowChanged(Me, New DeductionsRowChangeEvent(CType(e.Row,DeductionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DeductionsRowChanging(Me, New DeductionsRowChangeEvent(CType(e.Row,DeductionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DeductionsRowDeleted(Me, New DeductionsRowChangeEvent(CType(e.Row,DeductionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DeductionsRowDeleting(Me, New DeductionsRowChangeEvent(CType(e.Row,DeductionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDeductionsRow(ByVal row As DeductionsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaySheetDataset = New PaySheetDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            Dim index As Integer = 0
            Do While (index < dsSchema.Items.Count)
                Dim s As Global.System.Xml.Schema.XmlSchemaElement = TryCast(dsSchema.Items(index),Global.System.Xml.Schema.XmlSchemaElement)
                If ((Not (s) Is Nothing) AndAlso (s.Name = "Deductions")) Then
                    sequence.Items.Add(s)
                End If
                index = (index + 1)
            Loop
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
    Public Class ExtraDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ExtraDetailsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnActualDays As Global.System.Data.DataColumn
        
        Private columnPresent As Global.System.Data.DataColumn
        
        Private columnNetDays As Global.System.Data.DataColumn
        
        Private columnLeavesTaken As Global.System.Data.DataColumn
        
        Private columnAbsent As Global.System.Data.DataColumn
        
        Private columnOTHrs As Global.System.Data.DataColumn
        
        Private columnConsiderOTForPF As Global.System.Data.DataColumn
        
        Private columnConsiderOTForESIC As Global.System.Data.DataColumn
        
        Private columnIsSalaryProductionBased As Global.System.Data.DataColumn
        
        Private columnTotalProduction As Global.System.Data.DataColumn
        
        Private columnUnitID As Global.System.Data.DataColumn
        
        Private columnUnitSymbol As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ExtraDetails"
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
        Public ReadOnly Property ActualDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PresentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPresent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NetDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeavesTakenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeavesTaken
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AbsentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbsent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OTHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsiderOTForPFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsiderOTForPF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsiderOTForESICColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsiderOTForESIC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsSalaryProductionBasedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsSalaryProductionBased
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalProductionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalProduction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitSymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitSymbol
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ExtraDetailsRow
            Get
                Return CType(Me.Rows(index),ExtraDetailsRow)
            End Get
        End Property
        
        Public Event ExtraDetailsRowChanging As ExtraDetailsRowChangeEventHandler
        
        Public Event ExtraDetailsRowChanged As ExtraDetailsRowChangeEventHandler
        
        Public Event ExtraDetailsRowDeleting As ExtraDetailsRowChangeEventHandler
        
        Public Event ExtraDetailsRowDeleted As ExtraDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddExtraDetailsRow(ByVal row As ExtraDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddExtraDetailsRow( _
                    ByVal parentMainPaySheetRowByMainPaySheet_ExtraDetails As MainPaySheetRow,  _
                    ByVal ActualDays As Double,  _
                    ByVal Present As Double,  _
                    ByVal NetDays As Double,  _
                    ByVal LeavesTaken As Double,  _
                    ByVal Absent As Double,  _
                    ByVal OTHrs As Double,  _
                    ByVal ConsiderOTForPF As Boolean,  _
                    ByVal ConsiderOTForESIC As Boolean,  _
                    ByVal IsSalaryProductionBased As Boolean,  _
                    ByVal TotalProduction As Double,  _
                    ByVal UnitID As Long,  _
                    ByVal UnitSymbol As String) As ExtraDetailsRow
            Dim rowExtraDetailsRow As ExtraDetailsRow = CType(Me.NewRow,ExtraDetailsRow)
            rowExtraDetailsRow.ItemArray = New Object() {Nothing, Nothing, ActualDays, Present, NetDays, LeavesTaken, Absent, OTHrs, ConsiderOTForPF, ConsiderOTForESIC, IsSalaryProductionBased, TotalProduction, UnitID, UnitSymbol}
            If (Not (parentMainPaySheetRowByMainPaySheet_ExtraDetails) Is Nothing) Then
                rowExtraDetailsRow.ParentID = parentMainPaySheetRowByMainPaySheet_ExtraDetails.ID
            End If
            Me.Rows.Add(rowExtraDetailsRow)
            Return rowExtraDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Long) As ExtraDetailsRow
            Return CType(Me.Rows.Find(New Object() {ID}),ExtraDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ExtraDetailsDataTable = CType(MyBase.Clone,ExtraDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ExtraDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnActualDays = MyBase.Columns("ActualDays")
            Me.columnPresent = MyBase.Columns("Present")
            Me.columnNetDays = MyBase.Columns("NetDays")
            Me.columnLeavesTaken = MyBase.Columns("LeavesTaken")
            Me.columnAbsent = MyBase.Columns("Absent")
            Me.columnOTHrs = MyBase.Columns("OTHrs")
            Me.columnConsiderOTForPF = MyBase.Columns("ConsiderOTForPF")
            Me.columnConsiderOTForESIC = MyBase.Columns("ConsiderOTForESIC")
            Me.columnIsSalaryProductionBased = MyBase.Columns("IsSalaryProductionBased")
            Me.columnTotalProduction = MyBase.Columns("TotalProduction")
            Me.columnUnitID = MyBase.Columns("UnitID")
            Me.columnUnitSymbol = MyBase.Columns("UnitSymbol")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentID)
            Me.columnActualDays = New Global.System.Data.DataColumn("ActualDays", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualDays)
            Me.columnPresent = New Global.System.Data.DataColumn("Present", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPresent)
            Me.columnNetDays = New Global.System.Data.DataColumn("NetDays", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetDays)
            Me.columnLeavesTaken = New Global.System.Data.DataColumn("LeavesTaken", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeavesTaken)
            Me.columnAbsent = New Global.System.Data.DataColumn("Absent", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbsent)
            Me.columnOTHrs = New Global.System.Data.DataColumn("OTHrs", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTHrs)
            Me.columnConsiderOTForPF = New Global.System.Data.DataColumn("ConsiderOTForPF", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsiderOTForPF)
            Me.columnConsiderOTForESIC = New Global.System.Data.DataColumn("ConsiderOTForESIC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsiderOTForESIC)
            Me.columnIsSalaryProductionBased = New Global.System.Data.DataColumn("IsSalaryProductionBased", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSalaryProductionBased)
            Me.columnTotalProduction = New Global.System.Data.DataColumn("TotalProduction", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalProduction)
            Me.columnUnitID = New Global.System.Data.DataColumn("UnitID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitID)
            Me.columnUnitSymbol = New Global.System.Data.DataColumn("UnitSymbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitSymbol)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewExtraDetailsRow() As ExtraDetailsRow
            Return CType(Me.NewRow,ExtraDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ExtraDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ExtraDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ExtraDetailsRowChanged(Me, New ExtraDetailsRowChangeEvent(CType(e.Row,ExtraDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ExtraDetailsRowChanging(Me, New ExtraDetailsRowChangeEvent(CType(e.Row,ExtraDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ExtraDetailsRowDeleted(Me, New ExtraDetailsRowChangeEvent(CType(e.Row,ExtraDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ExtraDetailsRowDeleting(Me, New ExtraDetailsRowChangeEvent(CType(e.Row,ExtraDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveExtraDetailsRow(ByVal row As ExtraDetailsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaySheetDataset = New PaySheetDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            Dim index As Integer = 0
            Do While (index < dsSchema.Items.Count)
                Dim s As Global.System.Xml.Schema.XmlSchemaElement = TryCast(dsSchema.Items(index),Global.System.Xml.Schema.XmlSchemaElement)
                If ((Not (s) Is Nothing) AndAlso (s.Name = "ExtraDetails")) Then
                    sequence.Items.Add(s)
                End If
                index = (index + 1)
            Loop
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
    Public Class LeaveDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of LeaveDetailsRow)
        
        Private columnExtraDetailsID As Global.System.Data.DataColumn
        
        Private columnLeaveName As Global.System.Data.DataColumn
        
        Private columnLeaveTaken As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LeaveDetails"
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
        Public ReadOnly Property ExtraDetailsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtraDetailsID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeaveNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeaveTakenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeaveTaken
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LeaveDetailsRow
            Get
                Return CType(Me.Rows(index),LeaveDetailsRow)
            End Get
        End Property
        
        Public Event LeaveDetailsRowChanging As LeaveDetailsRowChangeEventHandler
        
        Public Event LeaveDetailsRowChanged As LeaveDetailsRowChangeEventHandler
        
        Public Event LeaveDetailsRowDeleting As LeaveDetailsRowChangeEventHandler
        
        Public Event LeaveDetailsRowDeleted As LeaveDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLeaveDetailsRow(ByVal row As LeaveDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLeaveDetailsRow(ByVal parentExtraDetailsRowByExtraDetails_LeaveDetails As ExtraDetailsRow, ByVal LeaveName As String, ByVal LeaveTaken As Long) As LeaveDetailsRow
            Dim rowLeaveDetailsRow As LeaveDetailsRow = CType(Me.NewRow,LeaveDetailsRow)
            rowLeaveDetailsRow.ItemArray = New Object() {Nothing, LeaveName, LeaveTaken}
            If (Not (parentExtraDetailsRowByExtraDetails_LeaveDetails) Is Nothing) Then
                rowLeaveDetailsRow.ExtraDetailsID = parentExtraDetailsRowByExtraDetails_LeaveDetails.ID
            End If
            Me.Rows.Add(rowLeaveDetailsRow)
            Return rowLeaveDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LeaveDetailsDataTable = CType(MyBase.Clone,LeaveDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LeaveDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnExtraDetailsID = MyBase.Columns("ExtraDetailsID")
            Me.columnLeaveName = MyBase.Columns("LeaveName")
            Me.columnLeaveTaken = MyBase.Columns("LeaveTaken")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnExtraDetailsID = New Global.System.Data.DataColumn("ExtraDetailsID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtraDetailsID)
            Me.columnLeaveName = New Global.System.Data.DataColumn("LeaveName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveName)
            Me.columnLeaveTaken = New Global.System.Data.DataColumn("LeaveTaken", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeaveTaken)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLeaveDetailsRow() As LeaveDetailsRow
            Return CType(Me.NewRow,LeaveDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LeaveDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LeaveDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LeaveDetailsRowChanged(Me, New LeaveDetailsRowChangeEvent(CType(e.Row,LeaveDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LeaveDetailsRowChanging(Me, New LeaveDetailsRowChangeEvent(CType(e.Row,LeaveDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LeaveDetailsRowDeleted(Me, New LeaveDetailsRowChangeEvent(CType(e.Row,LeaveDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LeaveDetailsRowDeleting(Me, New LeaveDetailsRowChangeEvent(CType(e.Row,LeaveDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLeaveDetailsRow(ByVal row As LeaveDetailsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaySheetDataset = New PaySheetDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            Dim index As Integer = 0
            Do While (index < dsSchema.Items.Count)
                Dim s As Global.System.Xml.Schema.XmlSchemaElement = TryCast(dsSchema.Items(index),Global.System.Xml.Schema.XmlSchemaElement)
                If ((Not (s) Is Nothing) AndAlso (s.Name = "LeaveDetails")) Then
                    sequence.Items.Add(s)
                End If
                index = (index + 1)
            Loop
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
    Public Class LoanDetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of LoanDetailsRow)
        
        Private columnExtraDetailsID As Global.System.Data.DataColumn
        
        Private columnLoanName As Global.System.Data.DataColumn
        
        Private columnLoanAmount As Global.System.Data.DataColumn
        
        Private columnLedgerID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LoanDetails"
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
        Public ReadOnly Property ExtraDetailsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtraDetailsID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LoanNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLoanName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LoanAmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLoanAmount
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LoanDetailsRow
            Get
                Return CType(Me.Rows(index),LoanDetailsRow)
            End Get
        End Property
        
        Public Event LoanDetailsRowChanging As LoanDetailsRowChangeEventHandler
        
        Public Event LoanDetailsRowChanged As LoanDetailsRowChangeEventHandler
        
        Public Event LoanDetailsRowDeleting As LoanDetailsRowChangeEventHandler
        
        Public Event LoanDetailsRowDeleted As LoanDetailsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLoanDetailsRow(ByVal row As LoanDetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLoanDetailsRow(ByVal parentExtraDetailsRowByExtraDetails_LoanDetails As ExtraDetailsRow, ByVal LoanName As String, ByVal LoanAmount As Double, ByVal LedgerID As Long) As LoanDetailsRow
            Dim rowLoanDetailsRow As LoanDetailsRow = CType(Me.NewRow,LoanDetailsRow)
            rowLoanDetailsRow.ItemArray = New Object() {Nothing, LoanName, LoanAmount, LedgerID}
            If (Not (parentExtraDetailsRowByExtraDetails_LoanDetails) Is Nothing) Then
                rowLoanDetailsRow.ExtraDetailsID = parentExtraDetailsRowByExtraDetails_LoanDetails.ID
            End If
            Me.Rows.Add(rowLoanDetailsRow)
            Return rowLoanDetailsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LoanDetailsDataTable = CType(MyBase.Clone,LoanDetailsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LoanDetailsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnExtraDetailsID = MyBase.Columns("ExtraDetailsID")
            Me.columnLoanName = MyBase.Columns("LoanName")
            Me.columnLoanAmount = MyBase.Columns("LoanAmount")
            Me.columnLedgerID = MyBase.Columns("LedgerID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnExtraDetailsID = New Global.System.Data.DataColumn("ExtraDetailsID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtraDetailsID)
            Me.columnLoanName = New Global.System.Data.DataColumn("LoanName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoanName)
            Me.columnLoanAmount = New Global.System.Data.DataColumn("LoanAmount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoanAmount)
            Me.columnLedgerID = New Global.System.Data.DataColumn("LedgerID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLedgerID)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLoanDetailsRow() As LoanDetailsRow
            Return CType(Me.NewRow,LoanDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LoanDetailsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LoanDetailsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LoanDetailsRowChanged(Me, New LoanDetailsRowChangeEvent(CType(e.Row,LoanDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LoanDetailsRowChanging(Me, New LoanDetailsRowChangeEvent(CType(e.Row,LoanDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LoanDetailsRowDeleted(Me, New LoanDetailsRowChangeEvent(CType(e.Row,LoanDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LoanDetailsRowDeleting(Me, New LoanDetailsRowChangeEvent(CType(e.Row,LoanDetailsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLoanDetailsRow(ByVal row As LoanDetailsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaySheetDataset = New PaySheetDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            Dim index As Integer = 0
            Do While (index < dsSchema.Items.Count)
                Dim s As Global.System.Xml.Schema.XmlSchemaElement = TryCast(dsSchema.Items(index),Global.System.Xml.Schema.XmlSchemaElement)
                If ((Not (s) Is Nothing) AndAlso (s.Name = "LoanDetails")) Then
                    sequence.Items.Add(s)
                End If
                index = (index + 1)
            Loop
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
    Public Class SubTotalPaymentHeadsDataTable
        Inherits Global.System.Data.TypedTableBase(Of SubTotalPaymentHeadsRow)
        
        Private columnParentID As Global.System.Data.DataColumn
        
        Private columnEmpID As Global.System.Data.DataColumn
        
        Private columnHeadName As Global.System.Data.DataColumn
        
        Private columnIsDeduction As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnLedgerID As Global.System.Data.DataColumn
        
        Private columnActualName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SubTotalPaymentHeads"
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
        Public ReadOnly Property ParentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmpIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmpID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HeadNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHeadName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IsDeductionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsDeduction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LedgerIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLedgerID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActualNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActualName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SubTotalPaymentHeadsRow
            Get
                Return CType(Me.Rows(index),SubTotalPaymentHeadsRow)
            End Get
        End Property
        
        Public Event SubTotalPaymentHeadsRowChanging As SubTotalPaymentHeadsRowChangeEventHandler
        
        Public Event SubTotalPaymentHeadsRowChanged As SubTotalPaymentHeadsRowChangeEventHandler
        
        Public Event SubTotalPaymentHeadsRowDeleting As SubTotalPaymentHeadsRowChangeEventHandler
        
        Public Event SubTotalPaymentHeadsRowDeleted As SubTotalPaymentHeadsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSubTotalPaymentHeadsRow(ByVal row As SubTotalPaymentHeadsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSubTotalPaymentHeadsRow( _
                    ByVal parentMainPaySheetRowByMainPaySheet_SubTotalPaymentHeads As MainPaySheetRow,  _
                    ByVal EmpID As Long,  _
                    ByVal HeadName As String,  _
                    ByVal IsDeduction As Boolean,  _
                    ByVal Amount As Double,  _
                    ByVal LedgerID As Long,  _
                    ByVal ActualName As String) As SubTotalPaymentHeadsRow
            Dim rowSubTotalPaymentHeadsRow As SubTotalPaymentHeadsRow = CType(Me.NewRow,SubTotalPaymentHeadsRow)
            rowSubTotalPaymentHeadsRow.ItemArray = New Object() {Nothing, EmpID, HeadName, IsDeduction, Amount, LedgerID, ActualName}
            If (Not (parentMainPaySheetRowByMainPaySheet_SubTotalPaymentHeads) Is Nothing) Then
                rowSubTotalPaymentHeadsRow.ParentID = parentMainPaySheetRowByMainPaySheet_SubTotalPaymentHeads.ID
            End If
            Me.Rows.Add(rowSubTotalPaymentHeadsRow)
            Return rowSubTotalPaymentHeadsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SubTotalPaymentHeadsDataTable = CType(MyBase.Clone,SubTotalPaymentHeadsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SubTotalPaymentHeadsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnParentID = MyBase.Columns("ParentID")
            Me.columnEmpID = MyBase.Columns("EmpID")
            Me.columnHeadName = MyBase.Columns("HeadName")
            Me.columnIsDeduction = MyBase.Columns("IsDeduction")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnLedgerID = MyBase.Columns("LedgerID")
            Me.columnActualName = MyBase.Columns("ActualName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnParentID = New Global.System.Data.DataColumn("ParentID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentID)
            Me.columnEmpID = New Global.System.Data.DataColumn("EmpID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmpID)
            Me.columnHeadName = New Global.System.Data.DataColumn("HeadName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHeadName)
            Me.columnIsDeduction = New Global.System.Data.DataColumn("IsDeduction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsDeduction)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnLedgerID = New Global.System.Data.DataColumn("LedgerID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLedgerID)
            Me.columnActualName = New Global.System.Data.DataColumn("ActualName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualName)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSubTotalPaymentHeadsRow() As SubTotalPaymentHeadsRow
            Return CType(Me.NewRow,SubTotalPaymentHeadsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SubTotalPaymentHeadsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SubTotalPaymentHeadsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SubTotalPaymentHeadsRowChanged(Me, New SubTotalPaymentHeadsRowChangeEvent(CType(e.Row,SubTotalPaymentHeadsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SubTotalPaymentHeadsRowChanging(Me, New SubTotalPaymentHeadsRowChangeEvent(CType(e.Row,SubTotalPaymentHeadsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SubTotalPaymentHeadsRowDeleted(Me, New SubTotalPaymentHeadsRowChangeEvent(CType(e.Row,SubTotalPaymentHeadsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SubTotalPaymentHeadsRowDeleting(Me, New SubTotalPaymentHeadsRowChangeEvent(CType(e.Row,SubTotalPaymentHeadsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSubTotalPaymentHeadsRow(ByVal row As SubTotalPaymentHeadsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaySheetDataset = New PaySheetDataset()
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            Dim index As Integer = 0
            Do While (index < dsSchema.Items.Count)
                Dim s As Global.System.Xml.Schema.XmlSchemaElement = TryCast(dsSchema.Items(index),Global.System.Xml.Schema.XmlSchemaElement)
                If ((Not (s) Is Nothing) AndAlso (s.Name = "SubTotalPaymentHeads")) Then
                    sequence.Items.Add(s)
                End If
                index = (index + 1)
            Loop
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MainPaySheetRow
        Inherits Global.System.Data.DataRow
        
        Private tableMainPaySheet As MainPaySheetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMainPaySheet = CType(Me.Table,MainPaySheetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableMainPaySheet.IDColumn),Long)
            End Get
            Set
                Me(Me.tableMainPaySheet.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As Long
            Get
                Return CType(Me(Me.tableMainPaySheet.EmpIDColumn),Long)
            End Get
            Set
                Me(Me.tableMainPaySheet.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpName() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.EmpNameColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.EmpNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpClassID() As Long
            Get
                Return CType(Me(Me.tableMainPaySheet.EmpClassIDColumn),Long)
            End Get
            Set
                Me(Me.tableMainPaySheet.EmpClassIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpClass() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.EmpClassColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.EmpClassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpNo() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.EmpNoColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.EmpNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YearAndMonth() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.YearAndMonthColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.YearAndMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BasicSalary() As Double
            Get
                Return CType(Me(Me.tableMainPaySheet.BasicSalaryColumn),Double)
            End Get
            Set
                Me(Me.tableMainPaySheet.BasicSalaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CalculatedSalary() As Double
            Get
                Return CType(Me(Me.tableMainPaySheet.CalculatedSalaryColumn),Double)
            End Get
            Set
                Me(Me.tableMainPaySheet.CalculatedSalaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrossSalary() As Double
            Get
                Return CType(Me(Me.tableMainPaySheet.GrossSalaryColumn),Double)
            End Get
            Set
                Me(Me.tableMainPaySheet.GrossSalaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetSalary() As Double
            Get
                Return CType(Me(Me.tableMainPaySheet.NetSalaryColumn),Double)
            End Get
            Set
                Me(Me.tableMainPaySheet.NetSalaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalEarnings() As Double
            Get
                Return CType(Me(Me.tableMainPaySheet.TotalEarningsColumn),Double)
            End Get
            Set
                Me(Me.tableMainPaySheet.TotalEarningsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetTotalEarnings() As Double
            Get
                Return CType(Me(Me.tableMainPaySheet.NetTotalEarningsColumn),Double)
            End Get
            Set
                Me(Me.tableMainPaySheet.NetTotalEarningsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalDeductions() As Double
            Get
                Return CType(Me(Me.tableMainPaySheet.TotalDeductionsColumn),Double)
            End Get
            Set
                Me(Me.tableMainPaySheet.TotalDeductionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OverTimeAmount() As Double
            Get
                Return CType(Me(Me.tableMainPaySheet.OverTimeAmountColumn),Double)
            End Get
            Set
                Me(Me.tableMainPaySheet.OverTimeAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Department() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.DepartmentColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.DepartmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Designation() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.DesignationColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.DesignationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.LocationColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BankName() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.BankNameColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.BankNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNumber() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.AccountNumberColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.AccountNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Branch() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.BranchColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.BranchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalLoanInterest() As Double
            Get
                Return CType(Me(Me.tableMainPaySheet.TotalLoanInterestColumn),Double)
            End Get
            Set
                Me(Me.tableMainPaySheet.TotalLoanInterestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Attendance() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.AttendanceColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.AttendanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalaryBasedOn() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.SalaryBasedOnColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.SalaryBasedOnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OTHrs() As String
            Get
                Return CType(Me(Me.tableMainPaySheet.OTHrsColumn),String)
            End Get
            Set
                Me(Me.tableMainPaySheet.OTHrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateOfJoining() As Date
            Get
                Return CType(Me(Me.tableMainPaySheet.DateOfJoiningColumn),Date)
            End Get
            Set
                Me(Me.tableMainPaySheet.DateOfJoiningColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIDNull()
            Me(Me.tableMainPaySheet.EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpNameNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.EmpNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpNameNull()
            Me(Me.tableMainPaySheet.EmpNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpClassIDNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.EmpClassIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpClassIDNull()
            Me(Me.tableMainPaySheet.EmpClassIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpClassNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.EmpClassColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpClassNull()
            Me(Me.tableMainPaySheet.EmpClassColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpNoNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.EmpNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpNoNull()
            Me(Me.tableMainPaySheet.EmpNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYearAndMonthNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.YearAndMonthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYearAndMonthNull()
            Me(Me.tableMainPaySheet.YearAndMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBasicSalaryNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.BasicSalaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBasicSalaryNull()
            Me(Me.tableMainPaySheet.BasicSalaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalculatedSalaryNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.CalculatedSalaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalculatedSalaryNull()
            Me(Me.tableMainPaySheet.CalculatedSalaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrossSalaryNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.GrossSalaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrossSalaryNull()
            Me(Me.tableMainPaySheet.GrossSalaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetSalaryNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.NetSalaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetSalaryNull()
            Me(Me.tableMainPaySheet.NetSalaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalEarningsNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.TotalEarningsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalEarningsNull()
            Me(Me.tableMainPaySheet.TotalEarningsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetTotalEarningsNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.NetTotalEarningsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetTotalEarningsNull()
            Me(Me.tableMainPaySheet.NetTotalEarningsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalDeductionsNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.TotalDeductionsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalDeductionsNull()
            Me(Me.tableMainPaySheet.TotalDeductionsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOverTimeAmountNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.OverTimeAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOverTimeAmountNull()
            Me(Me.tableMainPaySheet.OverTimeAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDepartmentNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.DepartmentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDepartmentNull()
            Me(Me.tableMainPaySheet.DepartmentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDesignationNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.DesignationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDesignationNull()
            Me(Me.tableMainPaySheet.DesignationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.LocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationNull()
            Me(Me.tableMainPaySheet.LocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBankNameNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.BankNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBankNameNull()
            Me(Me.tableMainPaySheet.BankNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNumberNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.AccountNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNumberNull()
            Me(Me.tableMainPaySheet.AccountNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBranchNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.BranchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBranchNull()
            Me(Me.tableMainPaySheet.BranchColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalLoanInterestNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.TotalLoanInterestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalLoanInterestNull()
            Me(Me.tableMainPaySheet.TotalLoanInterestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttendanceNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.AttendanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttendanceNull()
            Me(Me.tableMainPaySheet.AttendanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalaryBasedOnNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.SalaryBasedOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalaryBasedOnNull()
            Me(Me.tableMainPaySheet.SalaryBasedOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOTHrsNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.OTHrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOTHrsNull()
            Me(Me.tableMainPaySheet.OTHrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateOfJoiningNull() As Boolean
            Return Me.IsNull(Me.tableMainPaySheet.DateOfJoiningColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateOfJoiningNull()
            Me(Me.tableMainPaySheet.DateOfJoiningColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAllowancesRows() As AllowancesRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("MainPaySheet_Allowances")),AllowancesRow())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDeductionsRows() As DeductionsRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("MainPaySheet_Deductions")),DeductionsRow())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetExtraDetailsRows() As ExtraDetailsRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("MainPaySheet_ExtraDetails")),ExtraDetailsRow())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSubTotalPaymentHeadsRows() As SubTotalPaymentHeadsRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("MainPaySheet_SubTotalPaymentHeads")),SubTotalPaymentHeadsRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AllowancesRow
        Inherits Global.System.Data.DataRow
        
        Private tableAllowances As AllowancesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAllowances = CType(Me.Table,AllowancesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Long
            Get
                Return CType(Me(Me.tableAllowances.ParentIDColumn),Long)
            End Get
            Set
                Me(Me.tableAllowances.ParentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As Long
            Get
                Return CType(Me(Me.tableAllowances.EmpIDColumn),Long)
            End Get
            Set
                Me(Me.tableAllowances.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HeadName() As String
            Get
                Return CType(Me(Me.tableAllowances.HeadNameColumn),String)
            End Get
            Set
                Me(Me.tableAllowances.HeadNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Double
            Get
                Return CType(Me(Me.tableAllowances.AmountColumn),Double)
            End Get
            Set
                Me(Me.tableAllowances.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsPF() As Boolean
            Get
                Return CType(Me(Me.tableAllowances.IsPFColumn),Boolean)
            End Get
            Set
                Me(Me.tableAllowances.IsPFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsESIC() As Boolean
            Get
                Return CType(Me(Me.tableAllowances.IsESICColumn),Boolean)
            End Get
            Set
                Me(Me.tableAllowances.IsESICColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InternalID() As Long
            Get
                Return CType(Me(Me.tableAllowances.InternalIDColumn),Long)
            End Get
            Set
                Me(Me.tableAllowances.InternalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsUseForGratuity() As Boolean
            Get
                Return CType(Me(Me.tableAllowances.IsUseForGratuityColumn),Boolean)
            End Get
            Set
                Me(Me.tableAllowances.IsUseForGratuityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LedgerID() As Long
            Get
                Return CType(Me(Me.tableAllowances.LedgerIDColumn),Long)
            End Get
            Set
                Me(Me.tableAllowances.LedgerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualName() As String
            Get
                Return CType(Me(Me.tableAllowances.ActualNameColumn),String)
            End Get
            Set
                Me(Me.tableAllowances.ActualNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MainPaySheetRow() As MainPaySheetRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("MainPaySheet_Allowances")),MainPaySheetRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("MainPaySheet_Allowances"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentIDNull()
            Me(Me.tableAllowances.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIDNull()
            Me(Me.tableAllowances.EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHeadNameNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.HeadNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHeadNameNull()
            Me(Me.tableAllowances.HeadNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            Me(Me.tableAllowances.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsPFNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.IsPFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsPFNull()
            Me(Me.tableAllowances.IsPFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsESICNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.IsESICColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsESICNull()
            Me(Me.tableAllowances.IsESICColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInternalIDNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.InternalIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInternalIDNull()
            Me(Me.tableAllowances.InternalIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsUseForGratuityNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.IsUseForGratuityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsUseForGratuityNull()
            Me(Me.tableAllowances.IsUseForGratuityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLedgerIDNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.LedgerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLedgerIDNull()
            Me(Me.tableAllowances.LedgerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualNameNull() As Boolean
            Return Me.IsNull(Me.tableAllowances.ActualNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualNameNull()
            Me(Me.tableAllowances.ActualNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DeductionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableDeductions As DeductionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDeductions = CType(Me.Table,DeductionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Long
            Get
                Return CType(Me(Me.tableDeductions.ParentIDColumn),Long)
            End Get
            Set
                Me(Me.tableDeductions.ParentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As Long
            Get
                Return CType(Me(Me.tableDeductions.EmpIDColumn),Long)
            End Get
            Set
                Me(Me.tableDeductions.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HeadName() As String
            Get
                Return CType(Me(Me.tableDeductions.HeadNameColumn),String)
            End Get
            Set
                Me(Me.tableDeductions.HeadNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Double
            Get
                Return CType(Me(Me.tableDeductions.AmountColumn),Double)
            End Get
            Set
                Me(Me.tableDeductions.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsPF() As Boolean
            Get
                Return CType(Me(Me.tableDeductions.IsPFColumn),Boolean)
            End Get
            Set
                Me(Me.tableDeductions.IsPFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsESIC() As Boolean
            Get
                Return CType(Me(Me.tableDeductions.IsESICColumn),Boolean)
            End Get
            Set
                Me(Me.tableDeductions.IsESICColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InternalID() As Long
            Get
                Return CType(Me(Me.tableDeductions.InternalIDColumn),Long)
            End Get
            Set
                Me(Me.tableDeductions.InternalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LedgerID() As Long
            Get
                Return CType(Me(Me.tableDeductions.LedgerIDColumn),Long)
            End Get
            Set
                Me(Me.tableDeductions.LedgerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualName() As String
            Get
                Return CType(Me(Me.tableDeductions.ActualNameColumn),String)
            End Get
            Set
                Me(Me.tableDeductions.ActualNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MainPaySheetRow() As MainPaySheetRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("MainPaySheet_Deductions")),MainPaySheetRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("MainPaySheet_Deductions"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tableDeductions.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentIDNull()
            Me(Me.tableDeductions.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull(Me.tableDeductions.EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIDNull()
            Me(Me.tableDeductions.EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHeadNameNull() As Boolean
            Return Me.IsNull(Me.tableDeductions.HeadNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHeadNameNull()
            Me(Me.tableDeductions.HeadNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableDeductions.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            Me(Me.tableDeductions.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsPFNull() As Boolean
            Return Me.IsNull(Me.tableDeductions.IsPFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsPFNull()
            Me(Me.tableDeductions.IsPFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsESICNull() As Boolean
            Return Me.IsNull(Me.tableDeductions.IsESICColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsESICNull()
            Me(Me.tableDeductions.IsESICColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInternalIDNull() As Boolean
            Return Me.IsNull(Me.tableDeductions.InternalIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInternalIDNull()
            Me(Me.tableDeductions.InternalIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLedgerIDNull() As Boolean
            Return Me.IsNull(Me.tableDeductions.LedgerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLedgerIDNull()
            Me(Me.tableDeductions.LedgerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualNameNull() As Boolean
            Return Me.IsNull(Me.tableDeductions.ActualNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualNameNull()
            Me(Me.tableDeductions.ActualNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExtraDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableExtraDetails As ExtraDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExtraDetails = CType(Me.Table,ExtraDetailsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tableExtraDetails.IDColumn),Long)
            End Get
            Set
                Me(Me.tableExtraDetails.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Long
            Get
                Return CType(Me(Me.tableExtraDetails.ParentIDColumn),Long)
            End Get
            Set
                Me(Me.tableExtraDetails.ParentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualDays() As Double
            Get
                Return CType(Me(Me.tableExtraDetails.ActualDaysColumn),Double)
            End Get
            Set
                Me(Me.tableExtraDetails.ActualDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Present() As Double
            Get
                Return CType(Me(Me.tableExtraDetails.PresentColumn),Double)
            End Get
            Set
                Me(Me.tableExtraDetails.PresentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NetDays() As Double
            Get
                Return CType(Me(Me.tableExtraDetails.NetDaysColumn),Double)
            End Get
            Set
                Me(Me.tableExtraDetails.NetDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeavesTaken() As Double
            Get
                Return CType(Me(Me.tableExtraDetails.LeavesTakenColumn),Double)
            End Get
            Set
                Me(Me.tableExtraDetails.LeavesTakenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Absent() As Double
            Get
                Return CType(Me(Me.tableExtraDetails.AbsentColumn),Double)
            End Get
            Set
                Me(Me.tableExtraDetails.AbsentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OTHrs() As Double
            Get
                Return CType(Me(Me.tableExtraDetails.OTHrsColumn),Double)
            End Get
            Set
                Me(Me.tableExtraDetails.OTHrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsiderOTForPF() As Boolean
            Get
                Return CType(Me(Me.tableExtraDetails.ConsiderOTForPFColumn),Boolean)
            End Get
            Set
                Me(Me.tableExtraDetails.ConsiderOTForPFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsiderOTForESIC() As Boolean
            Get
                Return CType(Me(Me.tableExtraDetails.ConsiderOTForESICColumn),Boolean)
            End Get
            Set
                Me(Me.tableExtraDetails.ConsiderOTForESICColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsSalaryProductionBased() As Boolean
            Get
                Return CType(Me(Me.tableExtraDetails.IsSalaryProductionBasedColumn),Boolean)
            End Get
            Set
                Me(Me.tableExtraDetails.IsSalaryProductionBasedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalProduction() As Double
            Get
                Return CType(Me(Me.tableExtraDetails.TotalProductionColumn),Double)
            End Get
            Set
                Me(Me.tableExtraDetails.TotalProductionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitID() As Long
            Get
                Return CType(Me(Me.tableExtraDetails.UnitIDColumn),Long)
            End Get
            Set
                Me(Me.tableExtraDetails.UnitIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitSymbol() As String
            Get
                Return CType(Me(Me.tableExtraDetails.UnitSymbolColumn),String)
            End Get
            Set
                Me(Me.tableExtraDetails.UnitSymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MainPaySheetRow() As MainPaySheetRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("MainPaySheet_ExtraDetails")),MainPaySheetRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("MainPaySheet_ExtraDetails"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentIDNull()
            Me(Me.tableExtraDetails.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualDaysNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.ActualDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualDaysNull()
            Me(Me.tableExtraDetails.ActualDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPresentNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.PresentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPresentNull()
            Me(Me.tableExtraDetails.PresentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetDaysNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.NetDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetDaysNull()
            Me(Me.tableExtraDetails.NetDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeavesTakenNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.LeavesTakenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeavesTakenNull()
            Me(Me.tableExtraDetails.LeavesTakenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAbsentNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.AbsentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAbsentNull()
            Me(Me.tableExtraDetails.AbsentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOTHrsNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.OTHrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOTHrsNull()
            Me(Me.tableExtraDetails.OTHrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsiderOTForPFNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.ConsiderOTForPFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsiderOTForPFNull()
            Me(Me.tableExtraDetails.ConsiderOTForPFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsiderOTForESICNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.ConsiderOTForESICColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsiderOTForESICNull()
            Me(Me.tableExtraDetails.ConsiderOTForESICColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsSalaryProductionBasedNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.IsSalaryProductionBasedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsSalaryProductionBasedNull()
            Me(Me.tableExtraDetails.IsSalaryProductionBasedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalProductionNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.TotalProductionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalProductionNull()
            Me(Me.tableExtraDetails.TotalProductionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.UnitIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitIDNull()
            Me(Me.tableExtraDetails.UnitIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitSymbolNull() As Boolean
            Return Me.IsNull(Me.tableExtraDetails.UnitSymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitSymbolNull()
            Me(Me.tableExtraDetails.UnitSymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLeaveDetailsRows() As LeaveDetailsRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("ExtraDetails_LeaveDetails")),LeaveDetailsRow())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLoanDetailsRows() As LoanDetailsRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("ExtraDetails_LoanDetails")),LoanDetailsRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LeaveDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableLeaveDetails As LeaveDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLeaveDetails = CType(Me.Table,LeaveDetailsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtraDetailsID() As Long
            Get
                Return CType(Me(Me.tableLeaveDetails.ExtraDetailsIDColumn),Long)
            End Get
            Set
                Me(Me.tableLeaveDetails.ExtraDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeaveName() As String
            Get
                Return CType(Me(Me.tableLeaveDetails.LeaveNameColumn),String)
            End Get
            Set
                Me(Me.tableLeaveDetails.LeaveNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeaveTaken() As Long
            Get
                Return CType(Me(Me.tableLeaveDetails.LeaveTakenColumn),Long)
            End Get
            Set
                Me(Me.tableLeaveDetails.LeaveTakenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtraDetailsRow() As ExtraDetailsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ExtraDetails_LeaveDetails")),ExtraDetailsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ExtraDetails_LeaveDetails"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExtraDetailsIDNull() As Boolean
            Return Me.IsNull(Me.tableLeaveDetails.ExtraDetailsIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExtraDetailsIDNull()
            Me(Me.tableLeaveDetails.ExtraDetailsIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeaveNameNull() As Boolean
            Return Me.IsNull(Me.tableLeaveDetails.LeaveNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeaveNameNull()
            Me(Me.tableLeaveDetails.LeaveNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeaveTakenNull() As Boolean
            Return Me.IsNull(Me.tableLeaveDetails.LeaveTakenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeaveTakenNull()
            Me(Me.tableLeaveDetails.LeaveTakenColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LoanDetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableLoanDetails As LoanDetailsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLoanDetails = CType(Me.Table,LoanDetailsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtraDetailsID() As Long
            Get
                Return CType(Me(Me.tableLoanDetails.ExtraDetailsIDColumn),Long)
            End Get
            Set
                Me(Me.tableLoanDetails.ExtraDetailsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LoanName() As String
            Get
                Return CType(Me(Me.tableLoanDetails.LoanNameColumn),String)
            End Get
            Set
                Me(Me.tableLoanDetails.LoanNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LoanAmount() As Double
            Get
                Return CType(Me(Me.tableLoanDetails.LoanAmountColumn),Double)
            End Get
            Set
                Me(Me.tableLoanDetails.LoanAmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LedgerID() As Long
            Get
                Return CType(Me(Me.tableLoanDetails.LedgerIDColumn),Long)
            End Get
            Set
                Me(Me.tableLoanDetails.LedgerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtraDetailsRow() As ExtraDetailsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ExtraDetails_LoanDetails")),ExtraDetailsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ExtraDetails_LoanDetails"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExtraDetailsIDNull() As Boolean
            Return Me.IsNull(Me.tableLoanDetails.ExtraDetailsIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExtraDetailsIDNull()
            Me(Me.tableLoanDetails.ExtraDetailsIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLoanNameNull() As Boolean
            Return Me.IsNull(Me.tableLoanDetails.LoanNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLoanNameNull()
            Me(Me.tableLoanDetails.LoanNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLoanAmountNull() As Boolean
            Return Me.IsNull(Me.tableLoanDetails.LoanAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLoanAmountNull()
            Me(Me.tableLoanDetails.LoanAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLedgerIDNull() As Boolean
            Return Me.IsNull(Me.tableLoanDetails.LedgerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLedgerIDNull()
            Me(Me.tableLoanDetails.LedgerIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SubTotalPaymentHeadsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubTotalPaymentHeads As SubTotalPaymentHeadsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubTotalPaymentHeads = CType(Me.Table,SubTotalPaymentHeadsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentID() As Long
            Get
                Return CType(Me(Me.tableSubTotalPaymentHeads.ParentIDColumn),Long)
            End Get
            Set
                Me(Me.tableSubTotalPaymentHeads.ParentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmpID() As Long
            Get
                Return CType(Me(Me.tableSubTotalPaymentHeads.EmpIDColumn),Long)
            End Get
            Set
                Me(Me.tableSubTotalPaymentHeads.EmpIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HeadName() As String
            Get
                Return CType(Me(Me.tableSubTotalPaymentHeads.HeadNameColumn),String)
            End Get
            Set
                Me(Me.tableSubTotalPaymentHeads.HeadNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsDeduction() As Boolean
            Get
                Return CType(Me(Me.tableSubTotalPaymentHeads.IsDeductionColumn),Boolean)
            End Get
            Set
                Me(Me.tableSubTotalPaymentHeads.IsDeductionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Double
            Get
                Return CType(Me(Me.tableSubTotalPaymentHeads.AmountColumn),Double)
            End Get
            Set
                Me(Me.tableSubTotalPaymentHeads.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LedgerID() As Long
            Get
                Return CType(Me(Me.tableSubTotalPaymentHeads.LedgerIDColumn),Long)
            End Get
            Set
                Me(Me.tableSubTotalPaymentHeads.LedgerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualName() As String
            Get
                Return CType(Me(Me.tableSubTotalPaymentHeads.ActualNameColumn),String)
            End Get
            Set
                Me(Me.tableSubTotalPaymentHeads.ActualNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MainPaySheetRow() As MainPaySheetRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("MainPaySheet_SubTotalPaymentHeads")),MainPaySheetRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("MainPaySheet_SubTotalPaymentHeads"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentIDNull() As Boolean
            Return Me.IsNull(Me.tableSubTotalPaymentHeads.ParentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentIDNull()
            Me(Me.tableSubTotalPaymentHeads.ParentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmpIDNull() As Boolean
            Return Me.IsNull(Me.tableSubTotalPaymentHeads.EmpIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmpIDNull()
            Me(Me.tableSubTotalPaymentHeads.EmpIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHeadNameNull() As Boolean
            Return Me.IsNull(Me.tableSubTotalPaymentHeads.HeadNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHeadNameNull()
            Me(Me.tableSubTotalPaymentHeads.HeadNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsDeductionNull() As Boolean
            Return Me.IsNull(Me.tableSubTotalPaymentHeads.IsDeductionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsDeductionNull()
            Me(Me.tableSubTotalPaymentHeads.IsDeductionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableSubTotalPaymentHeads.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            Me(Me.tableSubTotalPaymentHeads.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLedgerIDNull() As Boolean
            Return Me.IsNull(Me.tableSubTotalPaymentHeads.LedgerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLedgerIDNull()
            Me(Me.tableSubTotalPaymentHeads.LedgerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualNameNull() As Boolean
            Return Me.IsNull(Me.tableSubTotalPaymentHeads.ActualNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualNameNull()
            Me(Me.tableSubTotalPaymentHeads.ActualNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MainPaySheetRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MainPaySheetRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MainPaySheetRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MainPaySheetRow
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
    Public Class AllowancesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AllowancesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AllowancesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AllowancesRow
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
    Public Class DeductionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DeductionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DeductionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DeductionsRow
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
    Public Class ExtraDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ExtraDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ExtraDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ExtraDetailsRow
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
    Public Class LeaveDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LeaveDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LeaveDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LeaveDetailsRow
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
    Public Class LoanDetailsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LoanDetailsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LoanDetailsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LoanDetailsRow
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
    Public Class SubTotalPaymentHeadsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SubTotalPaymentHeadsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SubTotalPaymentHeadsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SubTotalPaymentHeadsRow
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
