' View that makes new employee class entities through CreateEmployeeClass.
Imports System.Data.OleDb


Public Interface IEmployeeClassView
    Inherits IBaseMasterView

#Region " Methods "

    Function CreateEmployeeClass() As IEmployeeClass

#End Region

End Interface
