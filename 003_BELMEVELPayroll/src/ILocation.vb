Imports System.ComponentModel
Imports System.Data.OleDb


''' <summary>
''' Contract for a named location master, referenced by IEmployee and IFormulaDetails.
''' </summary>
Public Interface ILocation
    Inherits IBaseMasterEntity


#Region " Properties "

    Property Name() As String


    ReadOnly Property RemoteID() As String

    ''' <summary>The record's key as the screens set it before Reload, Save or Delete.</summary>
    Property ID() As Integer
    ''' <summary>True when the last Reload, Save or Delete left error messages.</summary>
    ReadOnly Property HasErrors() As Boolean

    ReadOnly Property View() As ILocationView

#End Region

#Region " Methods "

    Sub SaveAs(ByVal newName As String)

#End Region

End Interface
