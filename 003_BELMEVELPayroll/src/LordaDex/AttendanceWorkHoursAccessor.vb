Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' The working hours of an employee class on one weekday. Guess: no class keeps hours of its
    ''' own here, so every class works the company's day: from the company in-time for the full-day
    ''' hours of the payroll settings.
    ''' </summary>
    Public Class AttendanceWorkHoursAccessor
        Public ReadOnly InTime As DateTime
        Public ReadOnly OutTime As DateTime
        Public ReadOnly TotalWorkHour As Decimal

        Public Sub New(ByVal classID As Integer, ByVal weekday As DayOfWeek)
            Dim features As BELMEVEL.Payroll.PayRollCompanyFeatures = BELMEVEL.Payroll.General.CompanyFeatures
            If features Is Nothing Then Return
            InTime = features.CompanyInTime
            TotalWorkHour = features.FullDayHrs
            OutTime = InTime.AddHours(CDbl(TotalWorkHour))
        End Sub
    End Class
End Namespace
