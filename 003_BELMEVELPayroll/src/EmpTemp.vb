' Builds SQL text for the payroll database and returns DataTables of employees, attendance counts,
' holidays and leave records for the logged-in user's company. Most query methods start their
' WHERE clause with UserLoginInfo.CurrentUser.CompanyID, and they pass every date through
' DateSet.FormatDateNew before adding it to the text. Attendance figures are computed inside the
' SELECT by database counting functions called for each employee row, and they run through a
' PayrollDBLayer whose connection is opened first. Some methods append an extra employee filter
' from DBLayer.RetrieveQueryFromDataTable. The query methods share no instance state and can be
' called in any order.
Imports System.Windows.Forms
Imports UtilityLibrary
Imports BELMEVEL.Payroll.BusinessLogic
Imports BELMEVEL.Payroll.MS
Imports BELMEVEL.Payroll.DBConn
Imports System.Data
Imports System.Data.OleDb
Imports TPPIAPI

Friend Class EmpTemp

    Private mEmployeeClassDataset As EmployeeClassDetailsDataset
    Public dsPayHead As PaymentHeadFactory

    'Property And Fields Region'

    Public Property EmployeeClassDataset() As EmployeeClassDetailsDataset
        Get
            Return mEmployeeClassDataset
        End Get
        Set(ByVal value As EmployeeClassDetailsDataset)
            mEmployeeClassDataset = value
        End Set
    End Property

    Private Function GetEmployeeClassFields() As String

    End Function

    Private Function GetEmployeeClassListFields() As String

    End Function

    Private Function GetEmployeeClassDetailsFields() As String

    End Function

    Private Function GetPaymentHeadsFields() As String

    End Function

    Public Sub FillEmployeeClassData()

    End Sub

    Public Sub FillEmployeeClassListData()

    End Sub

    Public Sub AddEmployeeClassAndEmployeeClassListRelation()

    End Sub

    Public Sub FillPaymentHeadsData()

    End Sub

    Public Sub FillEmployeeClassDetailsData()

    End Sub

    Public Function GetEmployeesForSpecifiedPeriod(ByVal fromDate As Date, ByVal endDate As Date) As Integer

    End Function

    ''' <summary>
    ''' Lists EmpID, EmployeeID, Title and FullName of the current company's employees. sQry is
    ''' joined straight after the company condition with no connecting word, so a non-empty sQry
    ''' must start with its own operator, as in " and ...". An empty one leaves only the company
    ''' filter.
    ''' </summary>
    Public Function GetEmployees(ByVal fromdate As Date, ByVal sQry As String) As DataTable
        Dim whereClause As String = " CompID = " & UserLoginInfo.CurrentUser.CompanyID

        If sQry <> String.Empty Then
            whereClause += sQry
        End If
        Return UtilityMember.NumberSet.GetRecordsWithSpecifiedFields(" EmpID, EmployeeID,Title, FullName ", DBTables.GetTable(ConstTables.Employee), whereClause)
    End Function

    ''' <summary>
    ''' Lists the current company's employees who had joined by the last day of fromDate's calendar
    ''' month, and adds the IsOverTime column. sQry follows the same rule as in the other overload:
    ''' it is appended as is, so it must bring its own leading " and ...".
    ''' </summary>
    Public Function GetEmployees(ByVal sQry As String, ByVal fromDate As Date, ByVal endDate As Date) As DataTable
        Dim whereClause As String = " EmployeeMaster.CompID = " & UserLoginInfo.CurrentUser.CompanyID
        ' The month bounds come from fromDate alone: AddDays(-Day + 1) gives the first day and
        ' AddDays(-Day + DaysInMonth) gives the last. For the 17th of a 30-day month these are
        ' AddDays(-16), the 1st, and AddDays(13), the 30th. A join date inside that span or on or
        ' before the 1st passes, so together the tests keep everyone who joined on or before the
        ' 30th.
        whereClause += " and ((FullDate(EmployeeMaster.JoinDate) between " & UtilityMember.DateSet.FormatDateNew(fromDate.AddDays(-(fromDate.Day) + 1)) & " and " & UtilityMember.DateSet.FormatDateNew(fromDate.AddDays(-(fromDate.Day) + Date.DaysInMonth(fromDate.Year, fromDate.Month))) & ") or (FullDate(EmployeeMaster.JoinDate) <= " & UtilityMember.DateSet.FormatDateNew(fromDate.AddDays(-(fromDate.Day) + 1)) & "))"
        If sQry <> "" Then
            whereClause += sQry
        End If
        Return UtilityMember.NumberSet.GetRecordsWithSpecifiedFields(DBTables.GetTableWithAlias(ConstTables.Employee, True) + "." + DBTables.GetFieldName("EmpID") + ", " + DBTables.GetFieldName("EmployeeID") + "," + DBTables.GetFieldName("Title") + "," + DBTables.GetFieldName("FullName") + ", " + DBTables.GetFieldName("IsOverTime"), DBTables.GetTableWithAlias(ConstTables.Employee), whereClause)
    End Function

    ''' <summary>
    ''' Returns the display EmployeeID (from fnGetEmployeeID), the FullName and the attendance
    ''' counts for empID between fromDate and toDate. A row comes back only if the employee is in
    ''' the current company and was employed in the range. Either fromDate falls between JoinDate
    ''' and RetireDate, where a NULL RetireDate is replaced by fromDate so a serving employee who
    ''' joined by then passes, or JoinDate falls inside the range, which catches someone who joined
    ''' mid-period.
    ''' </summary>
    Public Function GetAttendanceDetail(ByVal fromDate As Date, ByVal toDate As Date, ByVal empID As Integer) As DataTable

        Dim str As String
        Dim empQry As String
        Dim whereClause As String

        Dim objPayrollDBLayer As New BusinessLayer.PayrollDBLayer
        objPayrollDBLayer.OpenConnection()


        ' PresentAbsent and LWP count SittingArrangement rows directly rather than through a
        ' function. They match every code that EmpCodeChange records for this EmpID, and they use
        ' the calendar month and year of fromDate, not the fromDate..toDate range, so a range that
        ' crosses a month end counts only its first month. LWP needs both IsHalfDay and IsPresent,
        ' so it never exceeds PresentAbsent.
        str = "SELECT DBPrefix.fnGetEmployeeID(EmployeeMaster.EmpID) as EmployeeID, FullName, " & _
             " DBPrefix.fnCountWorkingDaysEmployee(" & empID & ", " & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & ", " & UserLoginInfo.CurrentUser.CompanyID & ") as WorkingDays," & _
             " DBPrefix.fnCountPresent(" & empID & "," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Present," & _
             " DBPrefix.fnCountAbsent(" & empID & "," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Absent," & _
             " (select count(*) as PresentAbsent from SittingArrangement where month(Date) = " & Month(fromDate) & " and year(Date) = " & Year(fromDate) & " and EmployeeID In ( select EmpCode from EmpCodeChange where EmpID = " & empID & " AND CompID = " & UserLoginInfo.CurrentUser.CompanyID & " ) and IsPresent = True ) as PresentAbsent," & _
        " DBPrefix.fnCountHalfDay(" & empID & "," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Half," & _
        " (select Count(*) as LWP from SittingArrangement where month(Date) = " & Month(fromDate) & " and year(Date) = " & Year(fromDate) & " and EmployeeID In ( select EmpCode from EmpCodeChange where EmpID = " & empID & " AND CompID = " & UserLoginInfo.CurrentUser.CompanyID & " ) and IsHalfDay = True and IsPresent = True ) as LWP," & _
        " DBPrefix.fnCountWeeklyOff(" & empID & "," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as TotalWO," & _
        " DBPrefix.fnCountHoliday(" & empID & "," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as TotalHolidays," & _
        " DBPrefix.fnCountOvertime(" & empID & "," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Overtime" & _
             " FROM EmployeeMaster " & _
            "WHERE EmployeeMaster.CompID = " & UserLoginInfo.CurrentUser.CompanyID & _
            " AND EmployeeMaster.EmpID=" & empID & " And ( " & DateSet.FormatDateNew(fromDate) & " between EmployeeMaster.JoinDate and IsNull(EmployeeMaster.retiredate," & DateSet.FormatDateNew(fromDate) & ") or EmployeeMaster.JoinDate between " & DateSet.FormatDateNew(fromDate) & " and " & DateSet.FormatDateNew(toDate) & " )"


        Return objPayrollDBLayer.GetTable(DBTables.GetTableWithAlias(ConstTables.Employee, True), str)

    End Function

    ''' <summary>
    ''' Returns one row for each EmployeeMaster record of the current company, narrowed by any
    ''' RetrieveQueryFromDataTable filter. Each row holds the raw EmployeeID column and the same
    ''' function-based counts as GetAttendanceDetail, without the SittingArrangement columns. There
    ''' is no join or retire date test, so employees outside the range still appear.
    ''' </summary>
    Public Function GetAttendance(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim str As String
        Dim empQry As String
        Dim whereClause As String

        Dim ObjDBLayer As New DBLayer
        Dim objPayrollDBLayer As New BusinessLayer.PayrollDBLayer
        objPayrollDBLayer.OpenConnection()

        whereClause = " EmployeeMaster.CompID = " & UserLoginInfo.CurrentUser.CompanyID

        ' The filter is appended with no connecting word, so a non-empty result must carry its own
        ' leading operator.
        empQry = ObjDBLayer.RetrieveQueryFromDataTable()
        If empQry <> String.Empty Then
            whereClause += empQry
        End If

        ' Each of the seven functions takes EmployeeMaster.EmpID from the current row, so the
        ' database evaluates all seven once for every employee returned.
        str = "SELECT EmployeeMaster.EmpID, EmployeeMaster.EmployeeID, EmployeeMaster.FullName, " & _
               " DBPrefix.fnCountWorkingDaysEmployee(EmployeeMaster.EmpID, " & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & ", " & UserLoginInfo.CurrentUser.CompanyID & ") as WorkingDays," & _
               " DBPrefix.fnCountPresent(EmployeeMaster.EmpID," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Present," & _
               " DBPrefix.fnCountAbsent(EmployeeMaster.EmpID," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Absent," & _
               " DBPrefix.fnCountHalfDay(EmployeeMaster.EmpID," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Half," & _
               " DBPrefix.fnCountWeeklyOff(EmployeeMaster.EmpID," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as TotalWO," & _
               " DBPrefix.fnCountHoliday(EmployeeMaster.EmpID," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as TotalHolidays," & _
               " DBPrefix.fnCountOvertime(EmployeeMaster.EmpID," & DateSet.FormatDateNew(fromDate) & "," & DateSet.FormatDateNew(toDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Overtime" & _
               " FROM EmployeeMaster " & _
               " WHERE " & whereClause

        Return objPayrollDBLayer.GetTable(DBTables.GetTableWithAlias(ConstTables.Employee, True), str)
    End Function

    ''' <summary>
    ''' Returns the Date and Description of holidays for the range. HolidayDetl is joined to
    ''' HolidayMaster, and HolidayMaster to EmployeeMaster, through HSID, and the result is limited
    ''' to the current company plus any RetrieveQueryFromDataTable filter.
    ''' </summary>
    Public Function GetHolidays(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim holidayTbl As DataTable

        Dim whereClause As String
        Dim empQry As String
        Dim objDBLayer As New DBLayer

        whereClause = DBTables.GetTable("EmployeeMaster") & "." & DBTables.GetFieldName("CompID") & " = " & UserLoginInfo.CurrentUser.CompanyID

        ' A holiday row passes when its Date lies in the range. It also passes when it became
        ' applicable on or before toDate and its ApplicableTo is NULL or not earlier than toDate.
        ' A row whose ApplicableTo ends inside the range can pass only through its Date.
        whereClause += " and (" & objDBLayer.NumberSet.FullDate(DBTables.GetTable("HolidayDetl") & "." & DBTables.GetFieldName("Date")) & " between " & _
            DateSet.FormatDateNew(fromDate) & " AND " & DateSet.FormatDateNew(toDate) & _
            " OR (" & objDBLayer.NumberSet.FullDate(DBTables.GetTable("HolidayDetl") & "." & DBTables.GetFieldName("ApplicableFrom")) & " <= " & DateSet.FormatDateNew(toDate) & _
            " AND (ApplicableTo is null OR ApplicableTo >= " & DateSet.FormatDateNew(toDate) & ")))"

        empQry = objDBLayer.RetrieveQueryFromDataTable()
        If empQry <> String.Empty Then
            whereClause += empQry
        End If

        ' Because EmployeeMaster is part of the join, each holiday comes back once for every
        ' matching employee on that HSID.
        holidayTbl = objDBLayer.NumberSet.GetRecordsWithSpecifiedFields(DBTables.GetTable("HolidayDetl") & "." & DBTables.GetFieldName("Date") & ", " & DBTables.GetTable("HolidayMaster") & "." & DBTables.GetFieldName("Description"), _
        DBTables.GetTable("HolidayDetl") & ", " & DBTables.GetTable("HolidayMaster") & ", " & DBTables.GetTable("EmployeeMaster"), whereClause & " and " & _
        DBTables.GetTable("HolidayMaster") & "." & DBTables.GetFieldName("HSID") & " = " & DBTables.GetTable("EmployeeMaster") & "." & DBTables.GetFieldName("HSID") & " and " & _
        DBTables.GetTable("HolidayMaster") & "." & DBTables.GetFieldName("HSID") & " = " & DBTables.GetTable("HolidayDetl") & "." & DBTables.GetFieldName("HSID"))

        Return holidayTbl
    End Function

    Public Sub DeclareRelations()
    End Sub

    Public Sub FillEmployeeMaster()

    End Sub

    Public Sub FillClassDetails()

    End Sub

    Public Sub FillEmployeeClassRelation()
        DeclareRelations()
    End Sub

    ''' <summary>
    ''' Reads the IsOverTime flag of empID in the current company, but only when fromDate lies
    ''' between JoinDate and RetireDate. A NULL RetireDate is replaced by fromDate, so a serving
    ''' employee passes once joined.
    ''' </summary>
    Public Function GetIsOverTimePayable(ByVal empID As Integer, ByVal fromDate As Date) As Boolean

        Dim sQry As String
        Dim empTbl As DataTable
        Dim dataRow(0) As Object
        Dim objDBLayer As New BusinessLayer.PayrollDBLayer
        objDBLayer.OpenConnection()

        sQry = "SELECT " & DBTables.GetFieldName("IsOverTime") & " FROM " & DBTables.GetTableWithAlias(ConstTables.Employee) & _
        " WHERE " & DBTables.GetFieldName("EmpID") & " = " & empID & _
        " AND " & DBTables.GetFieldName("CompID") & " = " & UserLoginInfo.CurrentUser.CompanyID & _
        " AND " & DateSet.FormatDateNew(fromDate) & " between " & DBTables.GetTable(ConstTables.Employee) & "." & DBTables.GetFieldName("JoinDate") & " and isNull(" & DBTables.GetTable(ConstTables.Employee) & "." & DBTables.GetFieldName("RetireDate") & ", " & DateSet.FormatDateNew(fromDate) & ")"

        empTbl = objDBLayer.GetDataTable(sQry)
        ' When the table is Nothing or has no rows, control reaches End Function without a Return
        ' and yields the Boolean default, False. Only the first row is read, and a DBNull
        ' IsOverTime makes CType throw InvalidCastException.
        If Not empTbl Is Nothing AndAlso empTbl.Rows.Count > 0 Then
            dataRow = empTbl.Rows(0).ItemArray
            Return CType(dataRow(0), Boolean)
        End If
    End Function

    Public Sub FillEmployeeClassListDetails()

    End Sub

    ''' <summary>
    ''' Returns only the six attendance counts for EmpID between FromDate and ToDate, with no
    ''' overtime or identifying columns.
    ''' </summary>
    Public Function GetAttendanceSummary(ByVal EmpID As Integer, ByVal FromDate As Date, ByVal ToDate As Date) As DataTable
        Dim str As String
        Dim whereClause As String

        Dim ObjDBLayer As New DBLayer
        Dim objPayrollDBLayer As New BusinessLayer.PayrollDBLayer
        objPayrollDBLayer.OpenConnection()


        ' The WHERE clause tests EmpID alone. The company appears only as a function argument and
        ' no employment dates are checked, so the query returns one row for each EmployeeMaster
        ' record with that EmpID.
        str = "SELECT DBPrefix.fnCountWorkingDaysEmployee(" & EmpID & ", " & DateSet.FormatDateNew(FromDate) & "," & DateSet.FormatDateNew(ToDate) & ", " & UserLoginInfo.CurrentUser.CompanyID & ") as WorkingDays," & _
               " DBPrefix.fnCountPresent(" & EmpID & "," & DateSet.FormatDateNew(FromDate) & "," & DateSet.FormatDateNew(ToDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Present," & _
               " DBPrefix.fnCountAbsent(" & EmpID & "," & DateSet.FormatDateNew(FromDate) & "," & DateSet.FormatDateNew(ToDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Absent," & _
               " DBPrefix.fnCountHalfDay(" & EmpID & "," & DateSet.FormatDateNew(FromDate) & "," & DateSet.FormatDateNew(ToDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as Half," & _
               " DBPrefix.fnCountWeeklyOff(" & EmpID & "," & DateSet.FormatDateNew(FromDate) & "," & DateSet.FormatDateNew(ToDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as TotalWO," & _
               " DBPrefix.fnCountHoliday(" & EmpID & "," & DateSet.FormatDateNew(FromDate) & "," & DateSet.FormatDateNew(ToDate) & "," & UserLoginInfo.CurrentUser.CompanyID & ") as TotalHolidays" & _
               " FROM EmployeeMaster " & _
               " WHERE EmployeeMaster.EmpID = " & EmpID

        Return objPayrollDBLayer.GetTable(DBTables.GetTable(ConstTables.Attendance), str)

    End Function

    ''' <summary>
    ''' Returns leave records, with the leave type Description, for the current company's employees
    ''' that touch the fromDate..toDate range, narrowed by any RetrieveQueryFromDataTable filter.
    ''' </summary>
    Public Function GetLeaves(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim leaveTbl As DataTable
        Dim whereClause As String
        Dim empQry As String
        Dim objDBLayer As New DBLayer

       
        whereClause = DBTables.GetTable("EmployeeMaster") & "." & DBTables.GetFieldName("CompID") & " = " & UserLoginInfo.CurrentUser.CompanyID
        ' A leave passes when fromDate or toDate lies inside it, when its start or end equals the
        ' matching range end, or when it starts inside the range. A NULL Todate is replaced by the
        ' date being tested. For a range from the 1st to the 30th, a leave from the 25th into the
        ' next month passes by its start, and one from the previous 28th to the 2nd passes because
        ' fromDate lies inside it.
        whereClause += " and (" & DateSet.FormatDateNew(fromDate) & " between LeaveRegister.FromDate and Isnull(LeaveRegister.Todate," & DateSet.FormatDateNew(fromDate) & ")" & _
            " OR " & DateSet.FormatDateNew(toDate) & " between LeaveRegister.FromDate and Isnull(LeaveRegister.Todate," & DateSet.FormatDateNew(toDate) & _
            ") OR FullDate(LeaveRegister.FromDate) = " & DateSet.FormatDateNew(fromDate) & " OR FullDate(LeaveRegister.Todate) = " & DateSet.FormatDateNew(toDate) & _
            " OR FullDate(LeaveRegister.FromDate) between " & DateSet.FormatDateNew(fromDate) & " and " & DateSet.FormatDateNew(toDate) & ")"

        empQry = objDBLayer.RetrieveQueryFromDataTable()
        If empQry <> String.Empty Then
            whereClause += empQry
        End If

        ' Returns the dates and the CreditUsed, BFUsed, EncashedLeave and Leaveused amounts, with
        ' LeaveRegister joined to LeaveMaster on LeaveID and to EmployeeMaster on EmpID.
        leaveTbl = objDBLayer.NumberSet.GetRecordsWithSpecifiedFields( _
        DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("FromDate") & ", " & _
        DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("ToDate") & ", " & _
        DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("CreditUsed") & ", " & _
        DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("BFUsed") & ", " & _
        DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("EncashedLeave") & ", " & _
        DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("Leaveused") & ", " & _
        DBTables.GetTable("LeaveMaster") & "." & DBTables.GetFieldName("Description"), _
        DBTables.GetTable("LeaveRegister") & "," & _
        DBTables.GetTable("LeaveMaster") & "," & DBTables.GetTable("EmployeeMaster"), _
        whereClause & " and " & _
        DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("LeaveID") & " = " & _
        DBTables.GetTable("LeaveMaster") & "." & DBTables.GetFieldName("LeaveID") & " and " & _
        DBTables.GetTable("EmployeeMaster") & "." & DBTables.GetFieldName("EmpID") & " = " & _
        DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("EmpID") & " and " & _
         DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("PMonth") & " = " & _
        DBTables.GetFieldName("PMonth") & " and " & _
        DBTables.GetTable("LeaveRegister") & "." & DBTables.GetFieldName("PYear") & " = " & _
        DBTables.GetFieldName("PYear"))

        Return leaveTbl
    End Function

    Public Sub FillEmployeeClass()
        

    End Sub

End Class
