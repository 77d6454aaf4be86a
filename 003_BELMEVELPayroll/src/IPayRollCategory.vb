' Contract for a payroll category master: its name, RemoteID, its view, and SaveAs under a new
' name.
Imports System.Data.OleDb


Public Interface IPayRollCategory
    Inherits IBaseMasterEntity


#Region " Properties "

    Property Name() As String

    ReadOnly Property RemoteID() As String

    ReadOnly Property View() As IPayRollCategoryView

#End Region

#Region " Methods "

    Sub SaveAs(ByVal newName As String)

#End Region

End Interface
