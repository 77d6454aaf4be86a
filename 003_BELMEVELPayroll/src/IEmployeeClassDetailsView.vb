#Region " Imports "

Imports System.Data.OleDb

#End Region
#Region " IEmployeeClassDetailsView "

''' <summary>
''' Master view over employee class details. CreateEmployeeClassDetails is its factory for new
''' entities.
''' </summary>
Public Interface IEmployeeClassDetailsView
    Inherits IBaseMasterView


#Region " Methods "

    Function CreateEmployeeClassDetails() As IEmployeeClassDetails

    ''' <summary>Removes the class details of an employee.</summary>
    Sub DeleteByEmployeeID(ByVal empID As Object)
    ''' <summary>Stores the class rows of the employee master's class grid for the employee.</summary>
    Sub SaveData(ByVal grid As GridExtensions.GridFacade, ByVal empID As Integer)
    ''' <summary>Loads the class details of an employee (Rows).</summary>
    Sub FillEmpClassInfoByEmployeeID(ByVal empID As Object)

#End Region

End Interface

#End Region
