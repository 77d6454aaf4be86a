' Contract for a grade master: its name, RemoteID, its view, and SaveAs under a new name.
Imports System.ComponentModel
Imports System.Data.OleDb

Public Interface IGrade
    Inherits IBaseMasterEntity


#Region " Properties "

    Property Name() As String

    ReadOnly Property RemoteID() As String

    ReadOnly Property View() As IGradeView

#End Region

#Region " Methods "

    Sub SaveAs(ByVal newName As String)

#End Region

End Interface
