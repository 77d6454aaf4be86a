' Child row that links an employee to a class-details record from ApplyFrom, with its basic
' salary.
Imports System.ComponentModel
Imports System.Data.OleDb


Public Interface IEmployeeClassRelation
    Inherits IBaseChildEntity

#Region " Properties "

    Property ApplyFrom() As DateTime
    Property EmployeeClassDetails() As IEmployeeClassDetails
    Property BasicSalary() As Decimal
    ReadOnly Property View() As IEmployeeClassRelationView

#End Region


End Interface
