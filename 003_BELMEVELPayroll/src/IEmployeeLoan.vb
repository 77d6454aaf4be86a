#Region " Imports "

Imports System.ComponentModel
Imports System.Data.OleDb

#End Region
#Region " IEmployeeLoan "

''' <summary>
''' Contract for a loan granted to one employee. Employee and Loan hold the related entities, not
''' their keys.
''' </summary>
Public Interface IEmployeeLoan
    Inherits IBaseMasterEntity
#Region " Properties "

    Property Employee() As IEmployee
    Property Loan() As ILoan
    Property ApplicationDate() As DateTime
    Property SanctionDate() As DateTime
    Property LoanAmount() As Decimal
    Property InterestRate() As Decimal
    Property NoOfInstallment() As Integer
    Property MaxCarryForwardAmount() As Decimal
    Property TotalAmount() As Decimal
    ''' <summary>
    ''' LoanPaid is read-only, so callers cannot set it through this interface.
    ''' </summary>
    ReadOnly Property LoanPaid() As Boolean
    ReadOnly Property RemoteID() As String
    ReadOnly Property View() As IEmployeeLoanView

    ''' <summary>The employee and loan type by key, and their names and keys, as the employee loan screen chooses and shows them.</summary>
    Property AcNmPkEmp() As Integer
    Property AcTypePkLoan() As Integer
    ReadOnly Property AcNameEmp() As AcName
    ReadOnly Property AcTypeLoan() As AcName
    ''' <summary>Saves the loan; True when it was saved.</summary>
    Shadows Function Save() As Boolean
    ''' <summary>Deletes the loan; True when it was deleted.</summary>
    Shadows Function Delete() As Boolean
#End Region

    ''' <summary>Fills the entity from one row of its table.</summary>
    Sub LoadDataRow(ByVal row As DataRow)
End Interface

#End Region
