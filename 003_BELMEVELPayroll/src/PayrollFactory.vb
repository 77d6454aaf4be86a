''' <summary>
''' Hands out the payroll reports by the master list they show (one shared Instance).
''' </summary>
Public Class PayrollFactory
    Public Shared ReadOnly Instance As New PayrollFactory()

    ''' <summary>
    ''' The report of master list which. Guess: lists that have no report class here (employee,
    ''' attendance types, category, department, designation, allowances, deductions) give Nothing.
    ''' </summary>
    Public Function GetReport(ByVal which As MasterEnum) As IReport
        Select Case which
            Case MasterEnum.LeaveTypes : Return New rptLeave()
            Case MasterEnum.LoanTypes : Return New rptLoan()
            Case MasterEnum.Location : Return New rptLocation()
            Case MasterEnum.HolidayTypes : Return New rptHoliday()
            Case MasterEnum.WeeklyOff : Return New rptWeeklyOff()
            Case MasterEnum.Grade : Return New rptGrade()
        End Select
        Return Nothing
    End Function
End Class
