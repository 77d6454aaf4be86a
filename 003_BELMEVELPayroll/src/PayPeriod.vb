''' <summary>
''' A payroll pay period, known by the day it starts.
''' </summary>
Public Class PayPeriod
    Public ReadOnly PeriodStartDate As DateTime

    Public Sub New(ByVal periodStartDate As DateTime)
        Me.PeriodStartDate = periodStartDate
    End Sub
End Class
