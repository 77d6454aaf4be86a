' View that makes new employee loan entities through CreateEmployeeLoan.
#Region " Imports "

Imports System.Data.OleDb

#End Region
#Region " IEmployeeLoanView "

Public Interface IEmployeeLoanView
    Inherits IBaseMasterView


#Region " Methods "

    Function CreateEmployeeLoan() As IEmployeeLoan

#End Region

End Interface

#End Region
