' Holds a fixed start and end date: both fields are read-only and are set once by the constructor,
' which takes them in either order.
Namespace Global.BELMEVEL.Date
    ''' <summary>A start and end date pair.</summary>
    <Serializable()> Public Class DateRange
        Public ReadOnly StartDate As DateTime
        Public ReadOnly EndDate As DateTime

        Public Sub New(ByVal startDate As DateTime, ByVal endDate As DateTime)
            Me.StartDate = startDate : Me.EndDate = endDate
        End Sub
    End Class
End Namespace
