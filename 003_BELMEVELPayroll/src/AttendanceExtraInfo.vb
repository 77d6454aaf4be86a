''' <summary>
''' Carries one employee's attendance data for a day: identifiers, in and out times, decimal totals
''' for overtime, presence, absence, slip and work hours, and flags for late marks, weekly offs and
''' holidays. It also holds leave counts in a Hashtable and production figures.
''' </summary>
Friend Class AttendanceExtraInfo

    Public RowID As Integer
    Public EmpID As Integer
    Public UnitID As Integer
    Public ClassID As Integer
    Public LeaveID As Integer

    Public InTime As DateTime
    Public OutTime As DateTime
    Public LeaveDate As DateTime
    Public AttendanceDate As DateTime

    Public Result As Decimal
    Public TotalOT As Decimal
    Public Present As Decimal
    Public Absent As Decimal
    Public TotalSlipHrs As Decimal
    Public WorkHours As Decimal

    Public Details As Boolean
    Public LateMark As Boolean
    Public Available As Boolean
    Public IsSalaryOnProductionBasis As Boolean

    Public MarkType As Enums.eMarkType

    Public EmpName As String
    Public HtLeaveCount As Hashtable
    Public IsWeeklyOff As Boolean
    Public DayIsHoliday As Boolean
    Public Weekday As DayOfWeek
    Public ProductID As Integer
    Public UnitsProduced As Decimal
    Public CustomerID As Integer

    ''' <summary>
    ''' Equality means the same instance, not equal fields. Two instances with identical values are
    ''' unequal, and two Nothing references are equal.
    ''' </summary>
    Public Shared Operator =(ByVal x1 As AttendanceExtraInfo, ByVal x2 As AttendanceExtraInfo) As Boolean
        Return x1 Is x2
    End Operator

    Public Shared Operator <>(ByVal x1 As AttendanceExtraInfo, ByVal x2 As AttendanceExtraInfo) As Boolean
        Return x1 IsNot x2
    End Operator


End Class
