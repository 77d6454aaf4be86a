' A master with payslip and short names, validity and a projected flag, plus a read-only remote ID
' and view.
Imports System
Partial Public Interface IEmployeeCategory
    Inherits IBaseMasterEntity
    ReadOnly Property RemoteID() As String
    Property payslipname() As String
    Property ShortName() As String
    Property Validity() As eValidity
    Property IsProjected() As Boolean
    ReadOnly Property View() As IEmployeeCategoryView
End Interface
