'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(True),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("EmployeeDataset"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class EmployeeDataset
    Inherits Global.System.Data.DataSet
    
    Private tablePayRoll_EmployeeMasterTable As PayRoll_EmployeeMasterTableDataTable
    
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
            If (Not (ds.Tables("PayRoll_EmployeeMasterTable")) Is Nothing) Then
                MyBase.Tables.Add(New PayRoll_EmployeeMasterTableDataTable(ds.Tables("PayRoll_EmployeeMasterTable")))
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
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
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
        Dim cln As EmployeeDataset = CType(MyBase.Clone,EmployeeDataset)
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
            If (Not (ds.Tables("PayRoll_EmployeeMasterTable")) Is Nothing) Then
                MyBase.Tables.Add(New PayRoll_EmployeeMasterTableDataTable(ds.Tables("PayRoll_EmployeeMasterTable")))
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
        Me.tablePayRoll_EmployeeMasterTable = CType(MyBase.Tables("PayRoll_EmployeeMasterTable"),PayRoll_EmployeeMasterTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayRoll_EmployeeMasterTable) Is Nothing) Then
                Me.tablePayRoll_EmployeeMasterTable.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "EmployeeDataset"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/EmployeeDataset.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePayRoll_EmployeeMasterTable = New PayRoll_EmployeeMasterTableDataTable()
        MyBase.Tables.Add(Me.tablePayRoll_EmployeeMasterTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePayRoll_EmployeeMasterTable() As Boolean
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
        Dim ds As EmployeeDataset = New EmployeeDataset()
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
    
    Public Delegate Sub PayRoll_EmployeeMasterTableRowChangeEventHandler(ByVal sender As Object, ByVal e As PayRoll_EmployeeMasterTableRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PayRoll_EmployeeMasterTableDataTable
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
        Public Overloads Function AddPayRoll_EmployeeMasterTableRow( _
                    ByVal Name As String,  _
                    ByVal MatchText As String,  _
                    ByVal Gender As Byte,  _
                    ByVal JoiningDate As Date,  _
                    ByVal BirthDate As Date,  _
                    ByVal ConfirmationDate As Date,  _
                    ByVal LeftDate As Date,  _
                    ByVal LocationID As Integer,  _
                    ByVal CategoryID As Integer,  _
                    ByVal DepartmentID As Integer,  _
                    ByVal DesignationID As Integer,  _
                    ByVal GradeID As Integer,  _
                    ByVal BasicSalary As Decimal,  _
                    ByVal WeeklyOffDayID As Integer,  _
                    ByVal WeeklyOffRotatePeriod As Integer,  _
                    ByVal ShiftID As Integer,  _
                    ByVal IsActive As Boolean,  _
                    ByVal PhotoPath As String,  _
                    ByVal WorkStatus As Byte,  _
                    ByVal Payment As Short,  _
                    ByVal Address As String,  _
                    ByVal PermanentAddress As String,  _
                    ByVal MaritalStatus As Short,  _
                    ByVal Remark As String,  _
                    ByVal NoOfChildren As Short,  _
                    ByVal RetirementDate As Date,  _
                    ByVal PhoneNo As String,  _
                    ByVal ModeOfPayment As Integer,  _
                    ByVal PANNo As String,  _
                    ByVal ESICNo As String,  _
                    ByVal GIRNo As String,  _
                    ByVal PFOrEPFNo As String,  _
                    ByVal BankName As String,  _
                    ByVal Branch As String,  _
                    ByVal AccountNo As String,  _
                    ByVal PassportNumber As String,  _
                    ByVal CountryOfIssue As String,  _
                    ByVal PassportExpiryDate As Date,  _
                    ByVal VisaNumber As String,  _
                    ByVal VisaExpiryDate As Date,  _
                    ByVal WorkPermitNumber As String,  _
                    ByVal ContractStartDate As Date,  _
                    ByVal ContractExpiryDate As Date,  _
                    ByVal EmpNo As String,  _
                    ByVal EMailID As String,  _
                    ByVal BloodGroup As Integer,  _
                    ByVal Photo() As Byte,  _
                    ByVal AlterID As Integer,  _
                    ByVal RemoteID As String,  _
                    ByVal ModifiedDateTime As Date,  _
                    ByVal UserID As Integer) As PayRoll_EmployeeMasterTableRow
            Dim rowPayRoll_EmployeeMasterTableRow As PayRoll_EmployeeMasterTableRow = CType(Me.NewRow,PayRoll_EmployeeMasterTableRow)
            rowPayRoll_EmployeeMasterTableRow.ItemArray = New Object() {Nothing, Name, MatchText, Gender, JoiningDate, BirthDate, ConfirmationDate, LeftDate, LocationID, CategoryID, DepartmentID, DesignationID, GradeID, BasicSalary, WeeklyOffDayID, WeeklyOffRotatePeriod, ShiftID, IsActive, PhotoPath, WorkStatus, Payment, Address, PermanentAddress, MaritalStatus, Remark, NoOfChildren, RetirementDate, PhoneNo, ModeOfPayment, PANNo, ESICNo, GIRNo, PFOrEPFNo, BankName, Branch, AccountNo, PassportNumber, CountryOfIssue, PassportExpiryDate, VisaNumber, VisaExpiryDate, WorkPermitNumber, ContractStartDate, ContractExpiryDate, EmpNo, EMailID, BloodGroup, Photo, AlterID, RemoteID, ModifiedDateTime, UserID}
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
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnName.AllowDBNull = false
            Me.columnName.MaxLength = 50
            Me.columnMatchText.MaxLength = 50
            Me.columnGender.AllowDBNull = false
            Me.columnJoiningDate.AllowDBNull = false
            Me.columnBirthDate.AllowDBNull = false
            Me.columnConfirmationDate.AllowDBNull = false
            Me.columnLeftDate.AllowDBNull = false
            Me.columnLocationID.AllowDBNull = false
            Me.columnCategoryID.AllowDBNull = false
            Me.columnDepartmentID.AllowDBNull = false
            Me.columnDesignationID.AllowDBNull = false
            Me.columnGradeID.AllowDBNull = false
            Me.columnBasicSalary.AllowDBNull = false
            Me.columnWeeklyOffDayID.AllowDBNull = false
            Me.columnShiftID.AllowDBNull = false
            Me.columnIsActive.AllowDBNull = false
            Me.columnPhotoPath.MaxLength = 200
            Me.columnWorkStatus.AllowDBNull = false
            Me.columnPayment.AllowDBNull = false
            Me.columnAddress.MaxLength = 255
            Me.columnPermanentAddress.MaxLength = 255
            Me.columnMaritalStatus.AllowDBNull = false
            Me.columnRemark.MaxLength = 255
            Me.columnNoOfChildren.AllowDBNull = false
            Me.columnRetirementDate.AllowDBNull = false
            Me.columnPhoneNo.MaxLength = 30
            Me.columnModeOfPayment.AllowDBNull = false
            Me.columnPANNo.MaxLength = 30
            Me.columnESICNo.MaxLength = 30
            Me.columnGIRNo.MaxLength = 30
            Me.columnPFOrEPFNo.MaxLength = 30
            Me.columnBankName.MaxLength = 50
            Me.columnBranch.MaxLength = 50
            Me.columnAccountNo.MaxLength = 50
            Me.columnPassportNumber.MaxLength = 30
            Me.columnCountryOfIssue.MaxLength = 50
            Me.columnPassportExpiryDate.AllowDBNull = false
            Me.columnVisaNumber.MaxLength = 30
            Me.columnVisaExpiryDate.AllowDBNull = false
            Me.columnWorkPermitNumber.MaxLength = 30
            Me.columnContractStartDate.AllowDBNull = false
            Me.columnContractExpiryDate.AllowDBNull = false
            Me.columnEmpNo.MaxLength = 30
            Me.columnEMailID.MaxLength = 50
            Me.columnBloodGroup.AllowDBNull = false
            Me.columnRemoteID.MaxLength = 50
            Me.columnModifiedDateTime.AllowDBNull = false
            Me.columnUserID.AllowDBNull = false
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
            Dim ds As EmployeeDataset = New EmployeeDataset()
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
            attribute2.FixedValue = "PayRoll_EmployeeMasterTableDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PayRoll_EmployeeMasterTableRow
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
