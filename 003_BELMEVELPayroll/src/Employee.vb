' Holds one employee master record as an editable entity. A row supplies EmpID and FullName, and
' every property setter marks the entity dirty. Saving goes through InternalSave: on the first
' save it creates a ledger from the sundry-debtor ledger view and a PayRollLedger row, then runs
' the base save and refreshes the sundry-debtor list. SaveAs runs the same path with a different
' employee number swapped in for the duration of the call. The class-relation child view is
' created lazily and shared by ClassRelation, CreateEmployeeClassRelationRow and GetXML. A
' key/value dictionary carries extra data for each instance.
Imports BELMEVEL.Common
Imports TPPIAPI


Partial Public Class Employee
    Inherits BaseMasterEntity
    Implements IEmployee

    ''' <summary>The employee of row (EmployeeMaster's EmpID and FullName).</summary>
    Public Sub New(ByVal view As EmployeeView, ByVal row As DataRow)

        MyBase.New(view)

        m_view = view
        ' CInt and CStr throw if EmpID or FullName is DBNull or cannot be converted, so the row
        ' must carry a value in both columns.
        m_EmpID = CInt(row("EmpID"))
        ' Name reads and writes MasterName, so FullName from the row is what Name returns until a
        ' caller sets it.
        Me.MasterName = CStr(row("FullName"))

    End Sub

    ''' <summary>
    ''' Only the row constructor assigns this; PrimaryKey and ID both return it, and it is also the
    ''' parent ID under which new class relations are saved.
    ''' </summary>
    Private m_EmpID As Integer

    ''' <summary>The employee's EmpID (0 for one not read from EmployeeMaster).</summary>
    Public Overrides ReadOnly Property PrimaryKey() As Integer
        Get
            Return m_EmpID
        End Get
    End Property

    ''' <summary>
    ''' The employee is bound to a view but not read from a row, so PrimaryKey and ID return 0 and
    ''' every other field keeps its type default until a setter runs.
    ''' </summary>
    Public Sub New(ByVal view As EmployeeView)

        MyBase.New(view)

        m_view = view

    End Sub


    ''' <summary>
    ''' Passing Nothing to the base and leaving m_view unset means View and GetView return Nothing
    ''' for an instance built this way.
    ''' </summary>
    Public Sub New()

        MyBase.New(Nothing)

    End Sub
#Region "Private Variables"
    ''' <summary>
    ''' Filled on first use by ClassRelation or GetXML and reused afterwards, so both see the same
    ''' relation view.
    ''' </summary>
    Private m_colClassRelation As IEmployeeClassRelationView
    Private m_view As IEmployeeView
    ''' <summary>
    ''' 0 means no ledger is linked yet: InternalSave creates a ledger only in that case, and Delete
    ''' removes a PayRollLedger only when this is nonzero.
    ''' </summary>
    Private m_LedgerID As Integer
    ''' <summary>The employee's ledger once it is loaded; SaveAs copies it under the new name.</summary>
    Private m_LedgerItem As ILedger
    Private m_strRemoteID As String
    Private m_AlterID As Integer
    Private m_strAccountNo As String
    Private m_bDirty As Boolean
    Private m_strAddress As String
    Private m_strBankName As String
    Private m_BasicSalary As Decimal
    Private m_BirthDate As Date
    Private m_eBloodGroup As eBloodGroup
    Private m_strBranch As String
    Private m_ConfirmationDate As Date
    Private m_ContractExpiryDate As Date
    Private m_ContractStartDate As Date
    Private m_strCountryOfIssue As String
    Private m_strEMailID As String
    Private m_strEmpNo As String
    Private m_strESICNo As String
    Private m_strGIRNo As String
    Private m_bIsActive As Boolean
    Private m_JoiningDate As Date
    Private m_LeftDate As Date
    Private m_eMaritalStatus As eMaritalStatus
    Private m_eModeOfPayment As eModeOfPayment
    Private m_iNoOfChildren As Integer
    Private m_strPANNo As String
    Private m_PassportExpiryDate As Date
    Private m_strPassportNumber As String
    Private m_ePayment As ePaymentType
    Private m_strPermanentAddress As String
    Private m_strPFOrEPFNo As String
    Private m_strPhoneNo As String
    Private m_strPhotoPath As String
    Private m_strRemark As String
    Private m_RetirementDate As Date
    Private m_eGender As eGender
    Private m_iShiftID As Integer
    Private m_VisaExpiryDate As Date
    Private m_strVisaNumber As String
    Private m_iWeeklyOffRotatePeriod As Integer
    Private m_strWorkPermitNumber As String
    Private m_eWorkStatus As eWorkStatus
    Private m_bIsConfirmed As Boolean
    Private m_Grade As IGrade
    Private m_PayRollCategory As IPayRollCategory
    Private m_Department As IDepartment
    Private m_Designation As IDesignation
    Private m_Location As ILocation
    Private m_WeeklyOffDay As IWeeklyOff
#End Region
#Region "IDisposable Implementation"
    ''' <summary>
    ''' The base releases its resources first, and the view reference is dropped afterwards, so View
    ''' and GetView return Nothing once the entity is disposed.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        MyBase.Dispose(disposing)

        m_view = Nothing

    End Sub

#End Region
#Region "IEntity Implementation"
    Public ReadOnly Property View() As IEmployeeView Implements IEmployee.View
        Get

            Return m_view
        End Get
    End Property
#End Region
#Region "IMasterEntryEntity Implementation"
    Private ReadOnly Property LedgerID() As Integer
        Get
            Return m_LedgerID
        End Get
    End Property

    Public ReadOnly Property RemoteID() As String Implements IEmployee.RemoteID
        Get
            Return m_strRemoteID
        End Get
    End Property


    Private Property AlterID() As Integer
        Get
            Return m_AlterID
        End Get
        Set(ByVal value As Integer)
            m_AlterID = value
        End Set
    End Property
#End Region
#Region "Public Properties"

    ''' <summary>
    ''' Each setter in this region sets the dirty flag before it stores the value. It does not
    ''' compare the new value with the old one or validate it, so assigning an unchanged value still
    ''' marks the entity dirty.
    ''' </summary>
    Public Property AccountNo() As String Implements IEmployee.AccountNo
        Get
            Return m_strAccountNo
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strAccountNo = value
        End Set
    End Property

    Public Property Address() As String Implements IEmployee.Address
        Get
            Return m_strAddress
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strAddress = value
        End Set
    End Property

    Public Property BankName() As String Implements IEmployee.BankName
        Get
            Return m_strBankName
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strBankName = value
        End Set
    End Property

    Public Property BasicSalary() As Decimal Implements IEmployee.BasicSalary
        Get
            Return m_BasicSalary
        End Get
        Set(ByVal value As Decimal)
            m_bDirty = True
            m_BasicSalary = value
        End Set
    End Property

    ''' <summary>
    ''' An unset Date field holds Date's default value of 1 January of year 1, not Nothing, so a
    ''' date that was never set reads as that value.
    ''' </summary>
    Public Property BirthDate() As Date Implements IEmployee.BirthDate
        Get
            Return m_BirthDate
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_BirthDate = value
        End Set
    End Property

    Public Property BloodGroup() As eBloodGroup Implements IEmployee.BloodGroup
        Get
            Return m_eBloodGroup
        End Get
        Set(ByVal value As eBloodGroup)
            m_bDirty = True
            m_eBloodGroup = value
        End Set
    End Property

    Public Property Branch() As String Implements IEmployee.Branch
        Get
            Return m_strBranch
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strBranch = value
        End Set
    End Property


    Public Property ConfirmationDate() As Date Implements IEmployee.ConfirmationDate
        Get
            Return m_ConfirmationDate
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_ConfirmationDate = value
        End Set
    End Property

    Public Property ContractExpiryDate() As Date Implements IEmployee.ContractExpiryDate
        Get
            Return m_ContractExpiryDate
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_ContractExpiryDate = value
        End Set
    End Property

    Public Property ContractStartDate() As Date Implements IEmployee.ContractStartDate
        Get
            Return m_ContractStartDate
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_ContractStartDate = value
        End Set
    End Property

    Public Property CountryOfIssue() As String Implements IEmployee.CountryOfIssue
        Get
            Return m_strCountryOfIssue
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strCountryOfIssue = value
        End Set
    End Property

    Public Property EMailID() As String Implements IEmployee.EMailID
        Get
            Return m_strEMailID
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strEMailID = value
        End Set
    End Property

    Public Property EmpNo() As String Implements IEmployee.EmpNo
        Get
            Return m_strEmpNo
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strEmpNo = value
        End Set
    End Property


    Public Property ESICNo() As String Implements IEmployee.ESICNo
        Get
            Return m_strESICNo
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strESICNo = value
        End Set
    End Property


    Public Property GIRNo() As String Implements IEmployee.GIRNo
        Get
            Return m_strGIRNo
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strGIRNo = value
        End Set
    End Property


    Public Property IsActive() As Boolean Implements IEmployee.IsActive
        Get
            Return m_bIsActive
        End Get
        Set(ByVal value As Boolean)
            m_bDirty = True
            m_bIsActive = value
        End Set
    End Property


    Public Property JoiningDate() As Date Implements IEmployee.JoiningDate
        Get
            Return m_JoiningDate
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_JoiningDate = value
        End Set
    End Property

    Public Property LeftDate() As Date Implements IEmployee.LeftDate
        Get
            Return m_LeftDate
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_LeftDate = value
        End Set
    End Property

    Public Property MaritalStatus() As eMaritalStatus Implements IEmployee.MaritalStatus
        Get
            Return m_eMaritalStatus
        End Get
        Set(ByVal value As eMaritalStatus)
            m_bDirty = True
            m_eMaritalStatus = value
        End Set
    End Property

    Public Property ModeOfPayment() As eModeOfPayment Implements IEmployee.ModeOfPayment
        Get
            Return m_eModeOfPayment
        End Get
        Set(ByVal value As eModeOfPayment)
            m_bDirty = True
            m_eModeOfPayment = value
        End Set
    End Property

    ''' <summary>
    ''' This is backed by the base MasterName rather than a field in this class, so the row
    ''' constructor and this setter both write to the same place.
    ''' </summary>
    Public Property Name() As String Implements IEmployee.Name
        Get
            Return Me.MasterName
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            Me.MasterName = value

        End Set
    End Property


    Public Property NoOfChildren() As Integer Implements IEmployee.NoOfChildren
        Get
            Return m_iNoOfChildren
        End Get
        Set(ByVal value As Integer)
            m_bDirty = True
            m_iNoOfChildren = value
        End Set
    End Property

    Public Property PANNo() As String Implements IEmployee.PANNo
        Get
            Return m_strPANNo
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strPANNo = value
        End Set
    End Property

    Public Property PassportExpiryDate() As Date Implements IEmployee.PassportExpiryDate
        Get
            Return m_PassportExpiryDate
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_PassportExpiryDate = value
        End Set
    End Property

    Public Property PassportNumber() As String Implements IEmployee.PassportNumber
        Get
            Return m_strPassportNumber
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strPassportNumber = value
        End Set
    End Property

    Public Property Payment() As ePaymentType Implements IEmployee.Payment
        Get
            Return m_ePayment
        End Get
        Set(ByVal value As ePaymentType)
            m_bDirty = True
            m_ePayment = value
        End Set
    End Property

    Public Property PermanentAddress() As String Implements IEmployee.PermanentAddress
        Get
            Return m_strPermanentAddress
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strPermanentAddress = value
        End Set
    End Property

    Public Property PFOrEPFNo() As String Implements IEmployee.PFOrEPFNo
        Get
            Return m_strPFOrEPFNo
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strPFOrEPFNo = value
        End Set
    End Property

    Public Property PhoneNo() As String Implements IEmployee.PhoneNo
        Get
            Return m_strPhoneNo
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strPhoneNo = value
        End Set
    End Property

    Public Property PhotoPath() As String Implements IEmployee.PhotoPath
        Get
            Return m_strPhotoPath
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strPhotoPath = value
        End Set
    End Property


    Public Property Remark() As String Implements IEmployee.Remark
        Get
            Return m_strRemark
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strRemark = value
        End Set
    End Property


    Public Property RetirementDate() As Date Implements IEmployee.RetirementDate
        Get
            Return m_RetirementDate
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_RetirementDate = value
        End Set
    End Property


    Public Property Gender() As eGender Implements IEmployee.Gender
        Get
            Return m_eGender
        End Get
        Set(ByVal value As eGender)
            m_bDirty = True
            m_eGender = value
        End Set
    End Property


    Public Property ShiftID() As Integer Implements IEmployee.ShiftID
        Get
            Return m_iShiftID
        End Get
        Set(ByVal value As Integer)
            m_bDirty = True
            m_iShiftID = value
        End Set
    End Property


    Public Property VisaExpiryDate() As Date Implements IEmployee.VisaExpiryDate
        Get
            Return m_VisaExpiryDate
        End Get
        Set(ByVal value As Date)
            m_bDirty = True
            m_VisaExpiryDate = value
        End Set
    End Property


    Public Property VisaNumber() As String Implements IEmployee.VisaNumber
        Get
            Return m_strVisaNumber
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strVisaNumber = value
        End Set
    End Property


    Public Property WeeklyOffRotatePeriod() As Integer Implements IEmployee.WeeklyOffRotatePeriod
        Get
            Return m_iWeeklyOffRotatePeriod
        End Get
        Set(ByVal value As Integer)
            m_bDirty = True
            m_iWeeklyOffRotatePeriod = value
        End Set
    End Property


    Public Property WorkPermitNumber() As String Implements IEmployee.WorkPermitNumber
        Get
            Return m_strWorkPermitNumber
        End Get
        Set(ByVal value As String)
            m_bDirty = True
            m_strWorkPermitNumber = value
        End Set
    End Property


    Public Property WorkStatus() As eWorkStatus Implements IEmployee.WorkStatus
        Get
            Return m_eWorkStatus
        End Get
        Set(ByVal value As eWorkStatus)
            m_bDirty = True
            m_eWorkStatus = value
        End Set
    End Property


    ''' <summary>
    ''' There is no getter, so the stored flag can be read only inside the class. Setting it still
    ''' marks the entity dirty, like the other setters.
    ''' </summary>
    Public WriteOnly Property IsConfirmed() As Boolean
        Set(ByVal value As Boolean)
            m_bDirty = True
            m_bIsConfirmed = value
        End Set
    End Property

#Region "Associations"


    ''' <summary>
    ''' Association setters store the instance passed in, including Nothing, and mark the entity
    ''' dirty in the same way as the scalar properties.
    ''' </summary>
    Public Property Grade() As IGrade Implements IEmployee.Grade
        Get
            Return m_Grade
        End Get
        Set(ByVal value As IGrade)
            m_bDirty = True
            m_Grade = value
        End Set
    End Property

    Public Property Category() As IPayRollCategory Implements IEmployee.Category
        Get
            Return m_PayRollCategory
        End Get
        Set(ByVal value As IPayRollCategory)
            m_bDirty = True
            m_PayRollCategory = value
        End Set
    End Property


    Public Property Department() As IDepartment Implements IEmployee.Department
        Get
            Return m_Department
        End Get
        Set(ByVal value As IDepartment)
            m_bDirty = True
            m_Department = value
        End Set
    End Property

    Public Property Designation() As IDesignation Implements IEmployee.Designation
        Get
            Return m_Designation
        End Get
        Set(ByVal value As IDesignation)
            m_bDirty = True
            m_Designation = value
        End Set
    End Property

    Public Property Location() As ILocation Implements IEmployee.Location
        Get
            Return m_Location
        End Get
        Set(ByVal value As ILocation)
            m_bDirty = True
            m_Location = value
        End Set
    End Property

    Public Property WeeklyOffDay() As IWeeklyOff Implements IEmployee.WeeklyOffDay
        Get
            Return m_WeeklyOffDay
        End Get
        Set(ByVal value As IWeeklyOff)
            m_bDirty = True
            m_WeeklyOffDay = value
        End Set
    End Property

#End Region
#End Region
#Region "BaseBusinessEntity Implementation"
    ''' <summary>
    ''' Base operations reach the employee view through this. It returns Nothing after Dispose or
    ''' when the parameterless constructor was used.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView

        Return m_view

    End Function
#End Region

#Region "Interface Method"
    ''' <summary>
    ''' This delegates to InternalIsValid, which returns True, so every employee passes validation.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean

        Return InternalIsValid()


    End Function


    ''' <summary>
    ''' The Boolean result of InternalSave is discarded; a failure reaches the caller only as an
    ''' exception.
    ''' </summary>
    Public Overrides Sub Save()

        InternalSave()

    End Sub

    ''' <summary>
    ''' The ledger, when one is held, is copied under newName first. The employee number is then
    ''' replaced by newEmpNo only while InternalSave runs. newName is not applied to this employee's
    ''' own Name, and the dirty flag is left as it was.
    ''' </summary>
    Public Sub SaveAs(ByVal newName As String, ByVal newEmpNo As String) Implements IEmployee.SaveAs

        If Not m_LedgerItem Is Nothing Then m_LedgerItem.SaveAs(newName)

        ' The current number is kept so it can be put back once the save finishes.
        Dim strTempEmpNo As String = m_strEmpNo

        m_strEmpNo = newEmpNo

        InternalSave()

        ' After the restore, this object shows its original EmpNo again. If InternalSave throws,
        ' this step does not run and newEmpNo stays in place.
        m_strEmpNo = strTempEmpNo

    End Sub


    ''' <summary>
    ''' The base delete runs first. If it throws, the payroll ledger below is not touched.
    ''' </summary>
    Public Overrides Sub Delete()

        MyBase.Delete()

        'Remove the Ledger Entry for Employee

        If m_LedgerID <> 0 Then
            ' The PayRollLedger is built from the stored ledger ID and deleted.
            Dim Ledger As PayRollLedger = New PayRollLedger(m_LedgerID)
            Ledger.Delete()
        End If


    End Sub

#End Region

    ''' <summary>
    ''' There are no checks, so IsValid and the base callers always see True.
    ''' </summary>
    Private Function InternalIsValid() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' On the first save, when m_LedgerID is 0, a ledger and a payroll-ledger row are created
    ''' before the base save. Later saves skip that block and run only the base save and the list
    ''' refresh.
    ''' </summary>
    Private Function InternalSave() As Boolean

        'Add/Edit the employee ledger entry
        ' This will add/edit ledger under Sundry Debitor group

        Dim iempLedgerID As Integer


        ' A nonzero m_LedgerID means this employee already has a ledger, so the block is skipped.
        If m_LedgerID = 0 Then

            Dim ledgerView As Masters.LedgerView = m_ApplicationConfig.LedgerViewForSundryDebitor
            Dim Ledger As ILedger = New Masters.Ledger(ledgerView)
            iempLedgerID = ledgerView.CreateLedger.ID
            Ledger.Save()
            ' The ID read back after Ledger.Save replaces the value taken from CreateLedger, and
            ' this later value is the one recorded below.
            iempLedgerID = Ledger.ID


            ' Recording the ID makes later saves skip this block and gives Delete the ledger to
            ' remove.
            m_LedgerID = iempLedgerID

            'Add a row into PayRollLedger table
            Dim m_ledgerPayRoll As New PayRollLedger
            Dim PayRollID As Integer
            ' A new PayRollLedger row is created, and it is then saved under its own ID.
            PayRollID = m_ledgerPayRoll.CreatePayRollLedgerRow.ID
            m_ledgerPayRoll.Save(PayRollID)

        End If

        ' The base save runs after ledger creation on every call, whether or not the ledger block
        ' ran.
        MyBase.Save()

        ' The sundry-debtor list is refreshed after each save, including saves that created no
        ' ledger.
        UtilityLibrary.Utility.UpdateSundryDebitorList()

        ' The function always returns True; a failure in any step surfaces only as an exception.
        Return True
    End Function

#Region "Associations"


    Public ReadOnly Property ClassRelation() As IEmployeeClassRelationView Implements IEmployee.ClassRelation
        Get
            ' The view is created on the first access and reused on later ones, so rows added
            ' through CreateEmployeeClassRelationRow stay in the same collection.
            If m_colClassRelation Is Nothing Then
                m_colClassRelation = New EmployeeClassRelationView(Me)
            End If
            Return m_colClassRelation
        End Get
    End Property


    ''' <summary>
    ''' A relation is created in the ClassRelation view and saved at once under this employee's ID.
    ''' Because the new relation's own ID is 0, its save also writes a pay-grade employee row for
    ''' that ID. For an employee not read from a row, that ID is 0.
    ''' </summary>
    Public Function CreateEmployeeClassRelationRow() As IEmployeeClassRelation Implements IEmployee.CreateEmployeeClassRelationRow
        Dim item As EmployeeClassRelation = New EmployeeClassRelation(Me.ClassRelation)
        item.Save(ID)
        Return item
    End Function
#End Region


    ''' <summary>
    ''' The output is wrapped in an Employee element that holds the base custom-field XML followed
    ''' by the XML of every class relation.
    ''' </summary>
    Public Overrides Function GetXML() As String

        Dim strXML As String = ""

        strXML += "<Employee>"

        strXML += MyBase.GetXMLWithCustomFields("BaseMasterEntity")

        If m_colClassRelation Is Nothing Then
            ' The two-argument constructor is called here with True. ClassRelation's one-argument
            ' form also forwards True, so both paths build the same kind of view.
            m_colClassRelation = New EmployeeClassRelationView(Me, True)
        End If

        If Not m_colClassRelation Is Nothing Then
            strXML += m_colClassRelation.GetXML()
        End If

        strXML += "</Employee>"

        Return strXML

    End Function

    ''' <summary>
    ''' Only the base parses the XML; this class adds no handling for the relation elements that
    ''' GetXML writes.
    ''' </summary>
    Public Overrides Function LoadXML(ByVal xml As String) As Boolean

        Return MyBase.LoadXML(xml)


    End Function


    ''' <summary>
    ''' The dictionary is per instance and in memory only, and neither GetXML nor Save writes it.
    ''' Keys use the default case-sensitive string comparison, and a Nothing key throws
    ''' ArgumentNullException.
    ''' </summary>
    Private m_extraInfo As New Dictionary(Of String, Object)

    ''' <summary>
    ''' This returns the same value as PrimaryKey: EmpID for an employee read from a row, otherwise
    ''' 0.
    ''' </summary>
    Public ReadOnly Property ID() As Integer Implements IEmployee.ID
        Get
            Return PrimaryKey
        End Get
    End Property

    Public Sub SetExtraInfo(ByVal key As String, ByVal value As Object) Implements IEmployee.SetExtraInfo
        ' Assigning through the indexer overwrites any existing value for the key, where
        ' Dictionary.Add would throw on a duplicate key.
        m_extraInfo(key) = value
    End Sub

    ''' <summary>
    ''' Nothing when no value was set under the key.
    ''' </summary>
    Public Function GetExtraInfo(ByVal key As String) As Object Implements IEmployee.GetExtraInfo
        Dim value As Object = Nothing
        ' The Boolean result is ignored because a miss already leaves value at Nothing.
        m_extraInfo.TryGetValue(key, value)
        Return value
    End Function
End Class
