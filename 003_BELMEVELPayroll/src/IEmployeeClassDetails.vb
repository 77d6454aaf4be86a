' Contract for the pay rules of an employee class that apply from ApplyFrom. They cover the basic
' rate, overtime (payable, type, rate, basis, and whether it counts for PF and ESIC), weekly-off
' pay and deduction, how days in a month are counted, and production basis with its unit. The
' rules link back to their IEmployeeClass. They hold child list rows, each with a head ID and head
' type, made by CreateEmployeeClassListRow and kept in ClassList.
Imports System.ComponentModel
Imports System.Data.OleDb


Public Interface IEmployeeClassDetails
    Inherits IBaseMasterEntity

#Region " Properties "

    Property ApplyFrom() As DateTime
    Property BasicRate() As Decimal
    Property OTPayable() As Boolean
    Property OTType() As Enums.eOTType
    Property OTRate() As Decimal
    Property OTBasicType() As Enums.eOTBasicType
    Property OTForPF() As Boolean
    Property OTForESIC() As Boolean
    Property WOPayable() As Boolean
    Property DeductWO() As Boolean
    Property MonthDayType() As Enums.eMonthDayType
    Property AverageDaysInMonth() As Decimal
    Property IsProductionBased() As Boolean
    Property Unit() As IUnitOfMeasure
    Property EmployeeClass() As IEmployeeClass
    Property IsOTCalculationOnDailyBasis() As Boolean
    ReadOnly Property RemoteID() As String

#End Region

#Region " Methods "

    Function CreateEmployeeClassListRow() As IEmployeeClassList
    ReadOnly Property ClassList() As IEmployeeClassListView
    Sub SaveAs(ByVal newName As String)
    ReadOnly Property View() As IEmployeeClassDetailsView

#End Region

    ''' <summary>Fills the entity from one row of its table.</summary>
    Sub LoadDataRow(ByVal row As DataRow)
    ''' <summary>The ID of the employee class these details belong to (0 without one).</summary>
    ReadOnly Property CompanyClassID() As Integer
End Interface
