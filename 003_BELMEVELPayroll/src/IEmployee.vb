Imports System.ComponentModel
Imports System.Data.OleDb

Imports BELMEVEL.BaseMasterEntity

Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms


''' <summary>
''' Contract for an employee master record. It inherits the shared save, validate, delete and reload
''' members of IBaseMasterEntity.
''' </summary>
Public Interface IEmployee
    Inherits IBaseMasterEntity

#Region " Properties "

    Property Name() As String
    Property Gender() As Enums.eGender
    Property JoiningDate() As DateTime
    Property BirthDate() As DateTime
    Property ConfirmationDate() As DateTime
    Property LeftDate() As DateTime
    ''' <summary>
    ''' Location through WeeklyOffDay hold the related master entities themselves, not their keys.
    ''' </summary>
    Property Location() As ILocation
    Property Category() As IPayRollCategory
    Property Department() As IDepartment
    Property Designation() As IDesignation
    Property Grade() As IGrade
    Property WeeklyOffDay() As IWeeklyOff
    ''' <summary>
    ''' ShiftID is a plain integer key, unlike the other related masters, which are held as
    ''' entities.
    ''' </summary>
    Property ShiftID() As Integer
    Property BasicSalary() As Decimal
    Property WeeklyOffRotatePeriod() As Integer
    Property IsActive() As Boolean
    Property PhotoPath() As String
    Property WorkStatus() As Enums.eWorkStatus
    Property Payment() As Enums.ePaymentType
    Property Address() As String
    Property PermanentAddress() As String
    Property MaritalStatus() As Enums.eMaritalStatus
    Property Remark() As String

    Property NoOfChildren() As Integer

    Property RetirementDate() As DateTime
    Property PhoneNo() As String
    Property ModeOfPayment() As Enums.eModeOfPayment


#Region "Personal Details"
    Property PANNo() As String
    Property ESICNo() As String
    Property GIRNo() As String
    Property PFOrEPFNo() As String
#End Region

#Region "Bank Details"

    Property BankName() As String
    Property Branch() As String
    Property AccountNo() As String
#End Region

#Region "Passport Details"

    Property PassportNumber() As String 'Passport Number
    Property CountryOfIssue() As String 'Passport Issue Country
    Property PassportExpiryDate() As DateTime   'Passport Expiry Date 
    Property VisaNumber() As String
    Property VisaExpiryDate() As DateTime   'Visa Expiry Date
    Property WorkPermitNumber() As String
    Property ContractStartDate() As DateTime   'Contract Start Date
    Property ContractExpiryDate() As DateTime   'Contract Expiry Date


#End Region

#Region "Employee Details"


    Property EmpNo() As String  'Employee Number
    Property EMailID() As String



    Property BloodGroup() As Enums.eBloodGroup


#End Region

    ''' <summary>
    ''' RemoteID has no setter here, so callers cannot assign it through this interface.
    ''' </summary>
    ReadOnly Property RemoteID() As String

#End Region

#Region " Methods "

    ''' <summary>
    ''' Creates a class-relation row for this employee. ClassRelation returns the view over those
    ''' rows.
    ''' </summary>
    Function CreateEmployeeClassRelationRow() As IEmployeeClassRelation
    ReadOnly Property ClassRelation() As IEmployeeClassRelationView
    ''' <summary>
    ''' SaveAs needs both a new name and a new employee number.
    ''' </summary>
    Sub SaveAs(ByVal newName As String, ByVal newEmpNo As String)
    ReadOnly Property View() As IEmployeeView

#End Region

End Interface
