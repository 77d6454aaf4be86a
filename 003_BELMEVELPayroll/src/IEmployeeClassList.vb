Imports System.ComponentModel
Imports System.Data.OleDb


''' <summary>
''' Child row of an employee class detail that names one head by HeadID and HeadType.
''' </summary>
Public Interface IEmployeeClassList
    Inherits IBaseChildEntity

#Region " Properties "

    Property HeadID() As Integer
    Property HeadType() As Enums.eEmployeeClassListHeadType
    ReadOnly Property View() As IEmployeeClassListView

#End Region

    ''' <summary>Fills the entity from one row of its table.</summary>
    Sub LoadDataRow(ByVal row As DataRow)
End Interface
