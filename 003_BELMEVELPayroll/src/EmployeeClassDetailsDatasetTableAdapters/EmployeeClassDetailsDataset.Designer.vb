Namespace EmployeeClassDetailsDatasetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class PayRoll_EmployeeMasterTableTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PayRoll_EmployeeMasterTable"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("MatchText", "MatchText")
            tableMapping.ColumnMappings.Add("Gender", "Gender")
            tableMapping.ColumnMappings.Add("JoiningDate", "JoiningDate")
            tableMapping.ColumnMappings.Add("BirthDate", "BirthDate")
            tableMapping.ColumnMappings.Add("ConfirmationDate", "ConfirmationDate")
            tableMapping.ColumnMappings.Add("LeftDate", "LeftDate")
            tableMapping.ColumnMappings.Add("LocationID", "LocationID")
            tableMapping.ColumnMappings.Add("CategoryID", "CategoryID")
            tableMapping.ColumnMappings.Add("DepartmentID", "DepartmentID")
            tableMapping.ColumnMappings.Add("DesignationID", "DesignationID")
            tableMapping.ColumnMappings.Add("GradeID", "GradeID")
            tableMapping.ColumnMappings.Add("BasicSalary", "BasicSalary")
            tableMapping.ColumnMappings.Add("WeeklyOffDayID", "WeeklyOffDayID")
            tableMapping.ColumnMappings.Add("WeeklyOffRotatePeriod", "WeeklyOffRotatePeriod")
            tableMapping.ColumnMappings.Add("ShiftID", "ShiftID")
            tableMapping.ColumnMappings.Add("IsActive", "IsActive")
            tableMapping.ColumnMappings.Add("PhotoPath", "PhotoPath")
            tableMapping.ColumnMappings.Add("WorkStatus", "WorkStatus")
            tableMapping.ColumnMappings.Add("Payment", "Payment")
            tableMapping.ColumnMappings.Add("Address", "Address")
            tableMapping.ColumnMappings.Add("PermanentAddress", "PermanentAddress")
            tableMapping.ColumnMappings.Add("MaritalStatus", "MaritalStatus")
            tableMapping.ColumnMappings.Add("Remark", "Remark")
            tableMapping.ColumnMappings.Add("NoOfChildren", "NoOfChildren")
            tableMapping.ColumnMappings.Add("RetirementDate", "RetirementDate")
            tableMapping.ColumnMappings.Add("PhoneNo", "PhoneNo")
            tableMapping.ColumnMappings.Add("ModeOfPayment", "ModeOfPayment")
            tableMapping.ColumnMappings.Add("PANNo", "PANNo")
            tableMapping.ColumnMappings.Add("ESICNo", "ESICNo")
            tableMapping.ColumnMappings.Add("GIRNo", "GIRNo")
            tableMapping.ColumnMappings.Add("PFOrEPFNo", "PFOrEPFNo")
            tableMapping.ColumnMappings.Add("BankName", "BankName")
            tableMapping.ColumnMappings.Add("Branch", "Branch")
            tableMapping.ColumnMappings.Add("AccountNo", "AccountNo")
            tableMapping.ColumnMappings.Add("PassportNumber", "PassportNumber")
            tableMapping.ColumnMappings.Add("CountryOfIssue", "CountryOfIssue")
            tableMapping.ColumnMappings.Add("PassportExpiryDate", "PassportExpiryDate")
            tableMapping.ColumnMappings.Add("VisaNumber", "VisaNumber")
            tableMapping.ColumnMappings.Add("VisaExpiryDate", "VisaExpiryDate")
            tableMapping.ColumnMappings.Add("WorkPermitNumber", "WorkPermitNumber")
            tableMapping.ColumnMappings.Add("ContractStartDate", "ContractStartDate")
            tableMapping.ColumnMappings.Add("ContractExpiryDate", "ContractExpiryDate")
            tableMapping.ColumnMappings.Add("EmpNo", "EmpNo")
            tableMapping.ColumnMappings.Add("EMailID", "EMailID")
            tableMapping.ColumnMappings.Add("BloodGroup", "BloodGroup")
            tableMapping.ColumnMappings.Add("AlterID", "AlterID")
            tableMapping.ColumnMappings.Add("RemoteID", "RemoteID")
            tableMapping.ColumnMappings.Add("ModifiedDateTime", "ModifiedDateTime")
            tableMapping.ColumnMappings.Add("UserID", "UserID")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(-1) {}
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As EmployeeClassDetailsDataset.PayRoll_EmployeeMasterTableDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As EmployeeClassDetailsDataset.PayRoll_EmployeeMasterTableDataTable
            Dim dataTable As EmployeeClassDetailsDataset.PayRoll_EmployeeMasterTableDataTable = New EmployeeClassDetailsDataset.PayRoll_EmployeeMasterTableDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As EmployeeClassDetailsDataset.PayRoll_EmployeeMasterTableDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As EmployeeClassDetailsDataset) As Integer
            Return Me.Adapter.Update(dataSet, "PayRoll_EmployeeMasterTable")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_ID As Integer, ByVal Original_Name As String, ByVal Original_MatchText As String, ByVal Original_Gender As Global.System.Nullable(Of Byte), ByVal Original_JoiningDate As Global.System.Nullable(Of Date), ByVal Original_BirthDate As Global.System.Nullable(Of Date), ByVal Original_ConfirmationDate As Global.System.Nullable(Of Date), ByVal Original_LeftDate As Global.System.Nullable(Of Date), ByVal Original_LocationID As Global.System.Nullable(Of Integer), ByVal Original_CategoryID As Global.System.Nullable(Of Integer), ByVal Original_DepartmentID As Global.System.Nullable(Of Integer), ByVal Original_DesignationID As Global.System.Nullable(Of Integer), ByVal Original_GradeID As Global.System.Nullable(Of Integer), ByVal Original_BasicSalary As Global.System.Nullable(Of Decimal), ByVal Original_WeeklyOffDayID As Global.System.Nullable(Of Integer), ByVal Original_WeeklyOffRotatePeriod As Global.System.Nullable(Of Integer), ByVal Original_ShiftID As Global.System.Nullable(Of Integer), ByVal Original_IsActive As Boolean, ByVal Original_PhotoPath As String, ByVal Original_WorkStatus As Global.System.Nullable(Of Byte), ByVal Original_Payment As Global.System.Nullable(Of Short), ByVal Original_Address As String, ByVal Original_PermanentAddress As String, ByVal Original_MaritalStatus As Global.System.Nullable(Of Short), ByVal Original_Remark As String, ByVal Original_NoOfChildren As Global.System.Nullable(Of Short), ByVal Original_RetirementDate As Global.System.Nullable(Of Date), ByVal Original_PhoneNo As String, ByVal Original_ModeOfPayment As Global.System.Nullable(Of Integer), ByVal Original_PANNo As String, ByVal Original_ESICNo As String, ByVal Original_GIRNo As String, ByVal Original_PFOrEPFNo As String, ByVal Original_BankName As String, ByVal Original_Branch As String, ByVal Original_AccountNo As String, ByVal Original_PassportNumber As String, ByVal Original_CountryOfIssue As String, ByVal Original_PassportExpiryDate As Global.System.Nullable(Of Date), ByVal Original_VisaNumber As String, ByVal Original_VisaExpiryDate As Global.System.Nullable(Of Date), ByVal Original_WorkPermitNumber As String, ByVal Original_ContractStartDate As Global.System.Nullable(Of Date), ByVal Original_ContractExpiryDate As Global.System.Nullable(Of Date), ByVal Original_EmpNo As String, ByVal Original_EMailID As String, ByVal Original_BloodGroup As Global.System.Nullable(Of Integer), ByVal Original_AlterID As Global.System.Nullable(Of Integer), ByVal Original_RemoteID As String, ByVal Original_ModifiedDateTime As Global.System.Nullable(Of Date), ByVal Original_UserID As Global.System.Nullable(Of Integer)) As Integer
            Dim returnValue As Integer = 0
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Name As String, ByVal MatchText As String, ByVal Gender As Global.System.Nullable(Of Byte), ByVal JoiningDate As Global.System.Nullable(Of Date), ByVal BirthDate As Global.System.Nullable(Of Date), ByVal ConfirmationDate As Global.System.Nullable(Of Date), ByVal LeftDate As Global.System.Nullable(Of Date), ByVal LocationID As Global.System.Nullable(Of Integer), ByVal CategoryID As Global.System.Nullable(Of Integer), ByVal DepartmentID As Global.System.Nullable(Of Integer), ByVal DesignationID As Global.System.Nullable(Of Integer), ByVal GradeID As Global.System.Nullable(Of Integer), ByVal BasicSalary As Global.System.Nullable(Of Decimal), ByVal WeeklyOffDayID As Global.System.Nullable(Of Integer), ByVal WeeklyOffRotatePeriod As Global.System.Nullable(Of Integer), ByVal ShiftID As Global.System.Nullable(Of Integer), ByVal IsActive As Boolean, ByVal PhotoPath As String, ByVal WorkStatus As Global.System.Nullable(Of Byte), ByVal Payment As Global.System.Nullable(Of Short), ByVal Address As String, ByVal PermanentAddress As String, ByVal MaritalStatus As Global.System.Nullable(Of Short), ByVal Remark As String, ByVal NoOfChildren As Global.System.Nullable(Of Short), ByVal RetirementDate As Global.System.Nullable(Of Date), ByVal PhoneNo As String, ByVal ModeOfPayment As Global.System.Nullable(Of Integer), ByVal PANNo As String, ByVal ESICNo As String, ByVal GIRNo As String, ByVal PFOrEPFNo As String, ByVal BankName As String, ByVal Branch As String, ByVal AccountNo As String, ByVal PassportNumber As String, ByVal CountryOfIssue As String, ByVal PassportExpiryDate As Global.System.Nullable(Of Date), ByVal VisaNumber As String, ByVal VisaExpiryDate As Global.System.Nullable(Of Date), ByVal WorkPermitNumber As String, ByVal ContractStartDate As Global.System.Nullable(Of Date), ByVal ContractExpiryDate As Global.System.Nullable(Of Date), ByVal EmpNo As String, ByVal EMailID As String, ByVal BloodGroup As Global.System.Nullable(Of Integer), ByVal Photo() As Byte, ByVal AlterID As Global.System.Nullable(Of Integer), ByVal RemoteID As String, ByVal ModifiedDateTime As Global.System.Nullable(Of Date), ByVal UserID As Global.System.Nullable(Of Integer)) As Integer
            Dim returnValue As Integer = 0
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Name As String, ByVal MatchText As String, ByVal Gender As Global.System.Nullable(Of Byte), ByVal JoiningDate As Global.System.Nullable(Of Date), ByVal BirthDate As Global.System.Nullable(Of Date), ByVal ConfirmationDate As Global.System.Nullable(Of Date), ByVal LeftDate As Global.System.Nullable(Of Date), ByVal LocationID As Global.System.Nullable(Of Integer), ByVal CategoryID As Global.System.Nullable(Of Integer), ByVal DepartmentID As Global.System.Nullable(Of Integer), ByVal DesignationID As Global.System.Nullable(Of Integer), ByVal GradeID As Global.System.Nullable(Of Integer), ByVal BasicSalary As Global.System.Nullable(Of Decimal), ByVal WeeklyOffDayID As Global.System.Nullable(Of Integer), ByVal WeeklyOffRotatePeriod As Global.System.Nullable(Of Integer), ByVal ShiftID As Global.System.Nullable(Of Integer), ByVal IsActive As Boolean, ByVal PhotoPath As String, ByVal WorkStatus As Global.System.Nullable(Of Byte), ByVal Payment As Global.System.Nullable(Of Short), ByVal Address As String, ByVal PermanentAddress As String, ByVal MaritalStatus As Global.System.Nullable(Of Short), ByVal Remark As String, ByVal NoOfChildren As Global.System.Nullable(Of Short), ByVal RetirementDate As Global.System.Nullable(Of Date), ByVal PhoneNo As String, ByVal ModeOfPayment As Global.System.Nullable(Of Integer), ByVal PANNo As String, ByVal ESICNo As String, ByVal GIRNo As String, ByVal PFOrEPFNo As String, ByVal BankName As String, ByVal Branch As String, ByVal AccountNo As String, ByVal PassportNumber As String, ByVal CountryOfIssue As String, ByVal PassportExpiryDate As Global.System.Nullable(Of Date), ByVal VisaNumber As String, ByVal VisaExpiryDate As Global.System.Nullable(Of Date), ByVal WorkPermitNumber As String, ByVal ContractStartDate As Global.System.Nullable(Of Date), ByVal ContractExpiryDate As Global.System.Nullable(Of Date), ByVal EmpNo As String, ByVal EMailID As String, ByVal BloodGroup As Global.System.Nullable(Of Integer), ByVal Photo() As Byte, ByVal AlterID As Global.System.Nullable(Of Integer), ByVal RemoteID As String, ByVal ModifiedDateTime As Global.System.Nullable(Of Date), ByVal UserID As Global.System.Nullable(Of Integer), ByVal Original_ID As Integer, ByVal Original_Name As String, ByVal Original_MatchText As String, ByVal Original_Gender As Global.System.Nullable(Of Byte), ByVal Original_JoiningDate As Global.System.Nullable(Of Date), ByVal Original_BirthDate As Global.System.Nullable(Of Date), ByVal Original_ConfirmationDate As Global.System.Nullable(Of Date), ByVal Original_LeftDate As Global.System.Nullable(Of Date), ByVal Original_LocationID As Global.System.Nullable(Of Integer), ByVal Original_CategoryID As Global.System.Nullable(Of Integer), ByVal Original_DepartmentID As Global.System.Nullable(Of Integer), ByVal Original_DesignationID As Global.System.Nullable(Of Integer), ByVal Original_GradeID As Global.System.Nullable(Of Integer), ByVal Original_BasicSalary As Global.System.Nullable(Of Decimal), ByVal Original_WeeklyOffDayID As Global.System.Nullable(Of Integer), ByVal Original_WeeklyOffRotatePeriod As Global.System.Nullable(Of Integer), ByVal Original_ShiftID As Global.System.Nullable(Of Integer), ByVal Original_IsActive As Boolean, ByVal Original_PhotoPath As String, ByVal Original_WorkStatus As Global.System.Nullable(Of Byte), ByVal Original_Payment As Global.System.Nullable(Of Short), ByVal Original_Address As String, ByVal Original_PermanentAddress As String, ByVal Original_MaritalStatus As Global.System.Nullable(Of Short), ByVal Original_Remark As String, ByVal Original_NoOfChildren As Global.System.Nullable(Of Short), ByVal Original_RetirementDate As Global.System.Nullable(Of Date), ByVal Original_PhoneNo As String, ByVal Original_ModeOfPayment As Global.System.Nullable(Of Integer), ByVal Original_PANNo As String, ByVal Original_ESICNo As String, ByVal Original_GIRNo As String, ByVal Original_PFOrEPFNo As String, ByVal Original_BankName As String, ByVal Original_Branch As String, ByVal Original_AccountNo As String, ByVal Original_PassportNumber As String, ByVal Original_CountryOfIssue As String, ByVal Original_PassportExpiryDate As Global.System.Nullable(Of Date), ByVal Original_VisaNumber As String, ByVal Original_VisaExpiryDate As Global.System.Nullable(Of Date), ByVal Original_WorkPermitNumber As String, ByVal Original_ContractStartDate As Global.System.Nullable(Of Date), ByVal Original_ContractExpiryDate As Global.System.Nullable(Of Date), ByVal Original_EmpNo As String, ByVal Original_EMailID As String, ByVal Original_BloodGroup As Global.System.Nullable(Of Integer), ByVal Original_AlterID As Global.System.Nullable(Of Integer), ByVal Original_RemoteID As String, ByVal Original_ModifiedDateTime As Global.System.Nullable(Of Date), ByVal Original_UserID As Global.System.Nullable(Of Integer)) As Integer
            Dim returnValue As Integer = 0
            Return returnValue
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class PayRoll_EmployeeClassDetailsTableTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PayRoll_EmployeeClassDetailsTable"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("ParentID", "ParentID")
            tableMapping.ColumnMappings.Add("OTForPF", "OTForPF")
            tableMapping.ColumnMappings.Add("OTForESIC", "OTForESIC")
            tableMapping.ColumnMappings.Add("DeductWO", "DeductWO")
            tableMapping.ColumnMappings.Add("OTPayable", "OTPayable")
            tableMapping.ColumnMappings.Add("WOPayable", "WOPayable")
            tableMapping.ColumnMappings.Add("MonthDayType", "MonthDayType")
            tableMapping.ColumnMappings.Add("OTType", "OTType")
            tableMapping.ColumnMappings.Add("OTBasicType", "OTBasicType")
            tableMapping.ColumnMappings.Add("ApplyFrom", "ApplyFrom")
            tableMapping.ColumnMappings.Add("AverageDaysInMonth", "AverageDaysInMonth")
            tableMapping.ColumnMappings.Add("BasicRate", "BasicRate")
            tableMapping.ColumnMappings.Add("OTRate", "OTRate")
            tableMapping.ColumnMappings.Add("AlterID", "AlterID")
            tableMapping.ColumnMappings.Add("RemoteID", "RemoteID")
            tableMapping.ColumnMappings.Add("ModifiedDateTime", "ModifiedDateTime")
            tableMapping.ColumnMappings.Add("UserID", "UserID")
            tableMapping.ColumnMappings.Add("UnitID", "UnitID")
            tableMapping.ColumnMappings.Add("IsProductionBased", "IsProductionBased")
            tableMapping.ColumnMappings.Add("IsOTCalculationOnDailyBasis", "IsOTCalculationOnDailyBasis")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(-1) {}
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As EmployeeClassDetailsDataset.PayRoll_EmployeeClassDetailsTableDataTable) As Integer
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As EmployeeClassDetailsDataset.PayRoll_EmployeeClassDetailsTableDataTable
            Dim dataTable As EmployeeClassDetailsDataset.PayRoll_EmployeeClassDetailsTableDataTable = New EmployeeClassDetailsDataset.PayRoll_EmployeeClassDetailsTableDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As EmployeeClassDetailsDataset.PayRoll_EmployeeClassDetailsTableDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As EmployeeClassDetailsDataset) As Integer
            Return Me.Adapter.Update(dataSet, "PayRoll_EmployeeClassDetailsTable")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_AlterID As Global.System.Nullable(Of Integer), ByVal Original_ApplyFrom As Global.System.Nullable(Of Date), ByVal Original_AverageDaysInMonth As Global.System.Nullable(Of Double), ByVal Original_BasicRate As Global.System.Nullable(Of Decimal), ByVal Original_DeductWO As Boolean, ByVal Original_ID As Integer, ByVal Original_IsProductionBased As Boolean, ByVal Original_ModifiedDateTime As Global.System.Nullable(Of Date), ByVal Original_MonthDayType As Global.System.Nullable(Of Byte), ByVal Original_OTBasicType As Global.System.Nullable(Of Byte), ByVal Original_OTForESIC As Boolean, ByVal Original_OTForPF As Boolean, ByVal Original_OTPayable As Boolean, ByVal Original_OTRate As Global.System.Nullable(Of Decimal), ByVal Original_OTType As Global.System.Nullable(Of Byte), ByVal Original_ParentID As Integer, ByVal Original_RemoteID As String, ByVal Original_UnitID As Global.System.Nullable(Of Integer), ByVal Original_UserID As Global.System.Nullable(Of Integer), ByVal Original_WOPayable As Boolean, ByVal Original_IsOTCalculationOnDailyBasis As Boolean) As Integer
            Dim returnValue As Integer = 0
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal AlterID As Global.System.Nullable(Of Integer), ByVal ApplyFrom As Global.System.Nullable(Of Date), ByVal AverageDaysInMonth As Global.System.Nullable(Of Double), ByVal BasicRate As Global.System.Nullable(Of Decimal), ByVal DeductWO As Boolean, ByVal IsProductionBased As Boolean, ByVal ModifiedDateTime As Global.System.Nullable(Of Date), ByVal MonthDayType As Global.System.Nullable(Of Byte), ByVal OTBasicType As Global.System.Nullable(Of Byte), ByVal OTForESIC As Boolean, ByVal OTForPF As Boolean, ByVal OTPayable As Boolean, ByVal OTRate As Global.System.Nullable(Of Decimal), ByVal OTType As Global.System.Nullable(Of Byte), ByVal ParentID As Integer, ByVal RemoteID As String, ByVal UnitID As Global.System.Nullable(Of Integer), ByVal UserID As Global.System.Nullable(Of Integer), ByVal WOPayable As Boolean, ByVal IsOTCalculationOnDailyBasis As Boolean) As Integer
            Dim returnValue As Integer = 0
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal AlterID As Global.System.Nullable(Of Integer), ByVal ApplyFrom As Global.System.Nullable(Of Date), ByVal AverageDaysInMonth As Global.System.Nullable(Of Double), ByVal BasicRate As Global.System.Nullable(Of Decimal), ByVal DeductWO As Boolean, ByVal IsProductionBased As Boolean, ByVal ModifiedDateTime As Global.System.Nullable(Of Date), ByVal MonthDayType As Global.System.Nullable(Of Byte), ByVal OTBasicType As Global.System.Nullable(Of Byte), ByVal OTForESIC As Boolean, ByVal OTForPF As Boolean, ByVal OTPayable As Boolean, ByVal OTRate As Global.System.Nullable(Of Decimal), ByVal OTType As Global.System.Nullable(Of Byte), ByVal ParentID As Integer, ByVal RemoteID As String, ByVal UnitID As Global.System.Nullable(Of Integer), ByVal UserID As Global.System.Nullable(Of Integer), ByVal WOPayable As Boolean, ByVal IsOTCalculationOnDailyBasis As Boolean, ByVal Original_AlterID As Global.System.Nullable(Of Integer), ByVal Original_ApplyFrom As Global.System.Nullable(Of Date), ByVal Original_AverageDaysInMonth As Global.System.Nullable(Of Double), ByVal Original_BasicRate As Global.System.Nullable(Of Decimal), ByVal Original_DeductWO As Boolean, ByVal Original_ID As Integer, ByVal Original_IsProductionBased As Boolean, ByVal Original_ModifiedDateTime As Global.System.Nullable(Of Date), ByVal Original_MonthDayType As Global.System.Nullable(Of Byte), ByVal Original_OTBasicType As Global.System.Nullable(Of Byte), ByVal Original_OTForESIC As Boolean, ByVal Original_OTForPF As Boolean, ByVal Original_OTPayable As Boolean, ByVal Original_OTRate As Global.System.Nullable(Of Decimal), ByVal Original_OTType As Global.System.Nullable(Of Byte), ByVal Original_ParentID As Integer, ByVal Original_RemoteID As String, ByVal Original_UnitID As Global.System.Nullable(Of Integer), ByVal Original_UserID As Global.System.Nullable(Of Integer), ByVal Original_WOPayable As Boolean, ByVal Original_IsOTCalculationOnDailyBasis As Boolean) As Integer
            Dim returnValue As Integer = 0
            Return returnValue
        End Function
    End Class
    
End Namespace
