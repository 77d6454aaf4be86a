''' <summary>
''' Hands out the payroll reports by the master list they show (one shared Instance).
''' </summary>
Public Class PayrollFactory
    ''' <summary>
    ''' Created once when the class is first used; GetReport keeps no state, so every caller shares
    ''' this one object.
    ''' </summary>
    Public Shared ReadOnly Instance As New PayrollFactory()

    ''' <summary>
    ''' The report of master list which; the lists that have no report class of their own are
    ''' MasterListReports of their table.
    ''' </summary>
    Public Function GetReport(ByVal which As MasterEnum) As IReport
        ' Each listed value builds a fresh report object on every call; a value not listed here
        ' falls out of the Select and gets Nothing.
        Select Case which
            ' Left joins keep employees that have no designation or category, with those cells
            ' left empty; the aliases become the column headings.
            Case MasterEnum.Employee : Return New MasterListReport("Employees", "SELECT e.EmpID, e.EmployeeID AS Code, e.FullName AS Employee, d.Designation, c.Category, e.JoinDate AS [Joining Date], e.PhoneNo AS Phone FROM EmployeeMaster e LEFT JOIN Designation d ON d.DesignationID = e.DesignationID LEFT JOIN Category c ON c.CategoryID = e.CategoryID ORDER BY e.FullName")
            Case MasterEnum.AttendanceTypes : Return New MasterListReport("Attendance Types", "SELECT Name AS [Attendance Type] FROM PayRoll_AttendanceProductionTypeMaster ORDER BY Name")
            Case MasterEnum.Category : Return New MasterListReport("Categories", "SELECT Category FROM Category ORDER BY Category")
            Case MasterEnum.Department : Return New MasterListReport("Departments", "SELECT Department FROM Department ORDER BY Department")
            Case MasterEnum.Designation : Return New MasterListReport("Designations", "SELECT Designation FROM Designation ORDER BY Designation")
            ' Allowances and deductions share PaymentHeads and differ only by HeadType: 0 for
            ' allowances here and 1 for deductions on the next line.
            Case MasterEnum.AllowanceType : Return New MasterListReport("Allowances", "SELECT Name AS Allowance, PrintName AS [Print Name] FROM PaymentHeads WHERE HeadType = 0 ORDER BY Name")
            Case MasterEnum.DeductionsType : Return New MasterListReport("Deductions", "SELECT Name AS Deduction, PrintName AS [Print Name] FROM PaymentHeads WHERE HeadType = 1 ORDER BY Name")
            Case MasterEnum.LeaveTypes : Return New rptLeave()
            Case MasterEnum.LoanTypes : Return New rptLoan()
            Case MasterEnum.Location : Return New rptLocation()
            Case MasterEnum.HolidayTypes : Return New rptHoliday()
            Case MasterEnum.WeeklyOff : Return New rptWeeklyOff()
            Case MasterEnum.Grade : Return New rptGrade()
        End Select
        ' Callers must check for Nothing, which any MasterEnum value without a case above returns.
        Return Nothing
    End Function
End Class
