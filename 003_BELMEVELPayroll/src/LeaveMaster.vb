' Reads leave figures from LeaveRegister and writes LeaveEncashment rows. Every query method opens
' its own PayrollDBLayer, builds SQL text from its arguments and returns the DataTable from
' GetTable, while the encashment writers pass one statement to DataAccessLayer.addUpdateDel. All
' queries except GetAddRate are limited to the current user's company.
Imports BELMEVEL.Payroll.BusinessLogic
Imports BELMEVEL.Payroll.DataAccess
Imports BELMEVEL.Payroll.DBConn
Imports BELMEVEL.Payroll.BusinessLayer
Imports System.Data
Imports System.Data.SqlClient
Imports BELMEVEL.Payroll.UserLoginInfo
Friend Class LeaveMaster

    Private mLeaveDataset As LeaveDataset

    Public Property LeaveDataset() As LeaveDataset
        Get
            Return mLeaveDataset
        End Get
        Set(ByVal value As LeaveDataset)
            mLeaveDataset = value
        End Set
    End Property

    Public Sub FillLeaves()

    End Sub

    Public Sub FillLeaveRegister()

    End Sub

    ''' <summary>
    ''' Returns AdditionalLeaves from the row with the highest LeaveRegisterID for this employee and
    ''' leave type, up to the given period. With Month = 3, a row for month 3 of Year qualifies, as
    ''' does any row from an earlier year, but month 4 of Year does not. No rows come back when
    ''' nothing qualifies.
    ''' </summary>
    Public Function GetAddRate(ByVal empID As Integer, ByVal LeaveID As Integer, ByVal Month As Integer, ByVal Year As Integer) As DataTable

        Dim rate() As Object
        Dim str As String

        Dim objPayrollDBLayer As New BusinessLayer.PayrollDBLayer
        objPayrollDBLayer.OpenConnection()


        str = "select AdditionalLeaves from LeaveRegister where EmpID = " & empID & _
            " AND LeaveID = " & LeaveID & _
            " AND LeaveRegisterID in " & _
            "(select Max(LeaveRegisterID) from leaveregister where EmpID = " & empID & _
            " AND (PYear < " & Year & " OR (PYear = " & Year & _
            " AND PMonth <= " & Month & "))" & _
            " AND LeaveID = " & LeaveID & ")"

        Return objPayrollDBLayer.GetTable(DBTables.GetTable("LeaveRegister"), str)

    End Function

    ''' <summary>
    ''' Sums Days over the employee's rows whose PMonth equals FromDate's month, whose own FromDate
    ''' year is at least FromDate's year and whose ToDate year is at most ToDate's year. SUM over no
    ''' rows gives NULL, so TotalDays can be DBNull.
    ''' </summary>
    Public Function GetDays(ByVal EmpID As Integer, ByVal FromDate As DateTime, ByVal ToDate As DateTime) As DataTable
        Dim str As String
        Dim whereClause As String

        Dim ObjDBLayer As New DBLayer
        Dim objPayrollDBLayer As New BusinessLayer.PayrollDBLayer
        objPayrollDBLayer.OpenConnection()


        str = "SELECT SUM(Days) as TotalDays From LeaveRegister WHERE EmpID = " & EmpID & "" & _
                " AND CompID = " & UserLoginInfo.CurrentUser.CompanyID & " and " & _
                " PMonth = " & Month(FromDate) & " and (year (LeaveRegister.FromDate) >= " & Year(FromDate) & " and year(LeaveRegister.ToDate) <= " & Year(ToDate) & ")"

        Return objPayrollDBLayer.GetTable(DBTables.GetTable("LeaveRegister"), str)

    End Function

    ''' <summary>
    ''' Sums Leaveused for one leave type in FromDate's PMonth and PYear. It counts only entries
    ''' that start on or before ToDate and end in ToDate's year or earlier. The column is named
    ''' CLused for every leave type and is DBNull when nothing matches.
    ''' </summary>
    Public Function GetLeavesUsed(ByVal EmpID As Integer, ByVal LeaveID As Integer, ByVal FromDate As DateTime, ByVal ToDate As DateTime) As DataTable
        Dim str As String
        Dim whereClause As String

        Dim ObjDBLayer As New DBLayer
        Dim objPayrollDBLayer As New BusinessLayer.PayrollDBLayer
        objPayrollDBLayer.OpenConnection()


        str = "SELECT SUM(Leaveused) as CLused From LeaveRegister WHERE EmpID = " & EmpID & " and LeaveID = " & LeaveID & "" & _
                " AND CompID = " & UserLoginInfo.CurrentUser.CompanyID & " and FromDate <= " & DateSet.FormatDateNew(ToDate) & _
                " and PMonth = " & Month(FromDate) & " and (year (LeaveRegister.ToDate) <= " & Year(ToDate) & ")" & _
                " and PYear = " & Year(FromDate)

        Return objPayrollDBLayer.GetTable(DBTables.GetTable("LeaveRegister"), str)

    End Function

    ''' <summary>
    ''' Gives the same sum as GetLeavesUsed, but across all leave types and without the start-date
    ''' bound.
    ''' </summary>
    Public Function GetCurrentMonthLeave(ByVal EmpID As Integer, ByVal FromDate As DateTime, ByVal ToDate As DateTime) As DataTable
        Dim str As String
        Dim whereClause As String

        Dim ObjDBLayer As New DBLayer
        Dim objPayrollDBLayer As New BusinessLayer.PayrollDBLayer
        objPayrollDBLayer.OpenConnection()


        str = "SELECT SUM(Leaveused) as CLused From LeaveRegister WHERE EmpID = " & EmpID & "" & _
                " AND CompID = " & UserLoginInfo.CurrentUser.CompanyID & _
                " and PMonth = " & Month(FromDate) & " and (year (LeaveRegister.ToDate) <= " & Year(ToDate) & ")" & _
                " and PYear = " & Year(FromDate)

        Return objPayrollDBLayer.GetTable(DBTables.GetTable("LeaveRegister"), str)

    End Function

    ''' <summary>
    ''' Lists LeaveID and Days of company rows whose FromDate and ToDate both equal the given dates
    ''' exactly and whose leave type differs from LeaveID. No employee filter is applied.
    ''' </summary>
    Public Function GetLeavesForUpdate(ByVal LeaveID As Integer, ByVal FromDate As DateTime, ByVal ToDate As DateTime) As DataTable
        Dim str As String
        Dim whereClause As String

        Dim ObjDBLayer As New DBLayer
        Dim objPayrollDBLayer As New BusinessLayer.PayrollDBLayer
        objPayrollDBLayer.OpenConnection()


        str = "SELECT LeaveID, Days as Days From LeaveRegister WHERE FromDate = " & DateSet.FormatDateNew(FromDate) & "" & _
                " AND CompID = " & UserLoginInfo.CurrentUser.CompanyID & " and LeaveID <> " & LeaveID & _
                " and ToDate = " & DateSet.FormatDateNew(ToDate)

        Return objPayrollDBLayer.GetTable(DBTables.GetTable("LeaveRegister"), str)

    End Function

    ''' <summary>
    ''' Returns one row for each leave type, totalling CreditEarned, Leaveused and BalanceCredit
    ''' over every register year up to ToDate's year, with all months of that year included.
    ''' </summary>
    Public Function GetLeavesOfEmployee(ByVal EmpID As Integer, ByVal ToDate As DateTime) As DataTable
        Dim str As String
        Dim whereClause As String

        Dim ObjDBLayer As New DBLayer
        Dim objPayrollDBLayer As New BusinessLayer.PayrollDBLayer
        objPayrollDBLayer.OpenConnection()


        str = "SELECT Leaveregister.LeaveID, SUM(CreditEarned) as CreditEarned, " & _
        "SUM(Leaveused) as CLUsed, SUM(BalanceCredit) as Balance" & _
        " From LeaveRegister WHERE EmpID = " & EmpID & "" & _
                " AND CompID = " & UserLoginInfo.CurrentUser.CompanyID & _
                " and PYear <= " & Year(ToDate) & _
                " group by LeaveRegister.LeaveID"

        Return objPayrollDBLayer.GetTable(DBTables.GetTable("LeaveRegister"), str)

    End Function

    Public Sub InsertLeaveEncashment(ByVal empID As Integer, ByVal leaveID As Integer, ByVal noOfLeave As Decimal, ByVal EncashmentAmount As Decimal)
        Dim sQry As String
        Dim objMasterData As New DataAccessLayer
        sQry = "INSERT INTO LeaveEncashment ( EmpID, LeaveID, NoOfLeaves, EncashmentAmount )" _
        & " VALUES(" & empID & "," & leaveID & "," & noOfLeave & ", " & EncashmentAmount & ")"

        objMasterData.addUpdateDel(sQry)

    End Sub

    ''' <summary>
    ''' Overwrites both values on every LeaveEncashment row of the employee and leave type. The
    ''' argument order differs from InsertLeaveEncashment: the amounts come first here.
    ''' </summary>
    Public Sub UpdateLeaveEncashment(ByVal noOfLeave As Decimal, ByVal EncashmentAmount As Decimal, ByVal empID As Integer, ByVal leaveID As Integer)
        Dim sQry As String
        Dim objMasterData As New DataAccessLayer
        sQry = "UPDATE LeaveEncashment SET NoOfLeaves = " & noOfLeave & " ," _
                 & "EncashmentAmount = " & EncashmentAmount & "" _
                 & " WHERE EmpID = " & empID & " AND LeaveID = " & leaveID

        objMasterData.addUpdateDel(sQry)

    End Sub

    Public Sub FillLeaveEncashment()

    End Sub


End Class
