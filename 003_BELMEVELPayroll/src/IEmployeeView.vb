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

#End Region

End Interface
