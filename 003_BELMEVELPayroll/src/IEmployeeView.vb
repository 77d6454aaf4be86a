Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Windows.Forms


''' <summary>
''' Master view over employees. CreateEmployee is its factory for new entities.
''' </summary>
Public Interface IEmployeeView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateEmployee() As IEmployee

    ''' <summary>The employees (EmpID, FullName) of the company open now.</summary>
    Function FillEmployeeCom() As DataTable
    ''' <summary>All employees (EmpID, FullName), or those whose name starts with the text given.</summary>
    Function FillEmployee_All(Optional ByVal name As String = "") As DataTable

    ''' <summary>Whether rows match cond: in the table named, or of the query after "$$$".</summary>
    Function Exists(ByVal tableOrQuery As String, ByVal cond As SQLCondition) As Boolean
    ''' <summary>Whether another employee (not excludeID) has the name and/or (op) the employee number; the captions name them.</summary>
    Function Exists(ByVal name As String, ByVal empNo As Object, ByVal op As SQLOperator, Optional ByVal excludeID As Object = Nothing, Optional ByVal FirstFromCaption As String = "", Optional ByVal SecondFromCaption As String = "") As Boolean
    ''' <summary>Whether the employee with that ID is stored (the screen's inputs are written by its base screen).</summary>
    Function Save(ByVal id As Integer) As Boolean
    Sub Delete(ByVal id As Integer)
    ''' <summary>The ID of the employee whose field holds value.</summary>
    Function GetID(ByVal value As String, ByVal field As Object) As Integer
    ''' <summary>Gives the employee empID the class details of the employee fromID; True when done.</summary>
    Function SaveAsEmployee(ByVal empID As Integer, ByVal fromID As Object) As Boolean

#End Region

End Interface
