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

#End Region

End Interface

#End Region
