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
    ''' <summary>The machines of the work centre (their rows and DB headers).</summary>
    ReadOnly Property Machine() As Object
    ''' <summary>How many machine rows the work centre has.</summary>
    ReadOnly Property Count() As Integer
    Property WorkCenterName() As String
    Property ShiftStartTime() As String
    ''' <summary>Each Set... checks the value and, when it is valid, sets it; False when it is refused.</summary>
    Function SetWorkCenterName(ByVal value As String) As Boolean
    Function SetDescription(ByVal value As String) As Boolean
    Function SetOutsourced(ByVal value As Boolean) As Boolean
End Interface
