Imports System.Data.OleDb
''' <summary>
''' Contract for a leave type, including its encashment and carry-forward limits.
''' </summary>
Public Interface ILeave
    Inherits IBaseMasterEntity

#Region " Properties "

    Property Name() As String

    ReadOnly Property RemoteID() As String

    Property Encashment() As Boolean

#Region "Carry Forward"

    Property CarryForward() As Boolean
#End Region

    Property HalfDay() As Boolean
    ''' <summary>
    ''' The minimum, maximum, encashment and carry-forward limits are Decimal, so fractional values
    ''' can be stored.
    ''' </summary>
    Property MinimumLeave() As Decimal
    Property MaximumLeave() As Decimal

#Region "Encashment/Carry Forward"

    Property MaximumEncashment() As Decimal
    Property MaximumCarryForward() As Decimal
    Property AddRate() As Decimal

#End Region

    ''' <summary>The record's key as the screens set it before Reload, Save or Delete.</summary>
    Property ID() As Integer
    ''' <summary>True when the last Reload, Save or Delete left error messages.</summary>
    ReadOnly Property HasErrors() As Boolean

    ReadOnly Property View() As ILeaveView

#End Region

#Region " Methods "

    Sub SaveAs(ByVal newName As String)

#End Region

End Interface
