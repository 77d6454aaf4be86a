Imports System

Public Interface IWorkCenter
    Inherits IBaseMasterEntity

    Property [Name]() As String
    Property [Description]() As String
    Property [Outsourced]() As Boolean
    Property [EffectiveCapacity]() As Decimal
    Property [Overloaded]() As Decimal
    Property [Overtime]() As Decimal
    ''' <summary>
    ''' NumberingOfShifts is a whole number while the capacity and hour values are Decimal.
    ''' </summary>
    Property [NumberOfShifts]() As Integer
    Property [HoursPerShift]() As Decimal
    ''' <summary>
    ''' StartTime is Decimal, not a time type, so it carries no date part.
    ''' </summary>
    Property [StartTime]() As Decimal
    ReadOnly Property [RemoteID]() As String
    ReadOnly Property View() As IWorkCenterView
    Sub SaveAs(ByVal newName As String)
    Function CreateWorkCenterDetail() As IWorkCenterDetail
    ReadOnly Property WorkCenterDetail() As IWorkCenterDetailView
End Interface
