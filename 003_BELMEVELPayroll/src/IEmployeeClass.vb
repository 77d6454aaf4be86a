' Contract for an employee class master. It has a name, SaveAs under a new name, LoadDataRow to
' fill it from one table row, and the view whose CreateEmployeeClass makes new classes.
Imports System.ComponentModel
Imports System.Data.OleDb


Public Interface IEmployeeClass
    Inherits IBaseMasterEntity

#Region " Properties "

    '-----------------------------------------------------------------------------
    ' IEmployeeClass related properties 
    '-----------------------------------------------------------------------------
    Property ClassName() As String
    ReadOnly Property RemoteID() As String
    ReadOnly Property View() As IEmployeeClassView

#End Region

#Region " Methods "

    Sub SaveAs(ByVal newName As String)

#End Region

    ''' <summary>Fills the entity from one row of its table.</summary>
    Sub LoadDataRow(ByVal row As DataRow)
End Interface
