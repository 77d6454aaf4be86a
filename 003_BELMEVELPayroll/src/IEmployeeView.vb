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

#End Region

End Interface
