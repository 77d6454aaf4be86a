' Reads and writes daily attendance records and the in/out time entries beneath them. Two private
' builders compose SELECT text from column names of the shared AttendanceLedgerDataset. The Fill
' methods pass that text to TBF.GetDataAdapter and load the result into the dataset's daily or
' details table. The write methods pack their arguments into a SqlParameter array and hand it,
' with a stored procedure name, to TBF.ExecuteSP, rethrowing any error. Daily records and time
' entries are linked through D_Attendance_DailyID, the column the details query joins on.
Imports System.Windows.Forms.Form

''' <summary>
''' Builds attendance queries and calls the daily attendance stored procedures.
''' DailyAttendanceDataset must be set before any Fill call.
''' </summary>
Public Class Attendance

#Region " Private Variables "

    ''' <summary>
    ''' Holds Nothing until the property is set, and every query builder and Fill dereferences it,
    ''' so an unset dataset surfaces as a NullReferenceException while the SQL text is being built,
    ''' before any database call.
    ''' </summary>
    Private mDailyAttendanceDataset As AttendanceLedgerDataset

#End Region

#Region " Properties "

    ''' <summary>
    ''' Both query builders and both Fill targets read from this dataset.
    ''' </summary>
    Public Property DailyAttendanceDataset() As AttendanceLedgerDataset
        Get
            Return Me.mDailyAttendanceDataset
        End Get
        Set(ByVal Value As AttendanceLedgerDataset)
            ' Only the reference is stored, so later query builds and Fill calls use whichever
            ' dataset was assigned last.
            Me.mDailyAttendanceDataset = Value
        End Set
    End Property

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Time entries of daily attendance records. The WHERE ends with the name of the dataset's
    ''' AttendanceIdMain column, not with an ID value.
    ''' </summary>
    Private Function GetDailyAttendanceDetails() As String

        ' Diff is whole seconds between the two times read in style 108 (hh:mi:ss), less 3600: in
        ' 09:00:00 and out 17:30:00 give 30600 - 3600 = 27000. An out time earlier than the in
        ' time, or a span under one hour, gives a negative Diff.
        Dim strSQL As String = "SELECT " & _
                                 "D.ID As MainTable_IDColumn, " & _
                                 "D.ParentID, " & _
                                 "D.D_Attendance_DailyID, " & _
                                 "D.[MARK] as CurrentMark, " & _
                                 "D.Intime As 'StartTime', " & _
                                 "D.OutTime As 'EndTime', " & _
                                 "DATEDIFF(second,convert(datetime,d.intime,108),convert(datetime,d.outtime,108))-3600 AS Diff " & _
                                 "FROM D_ATTENDANCE_DAILY A INNER JOIN D_ATTENDANCE_DETAILS D ON A.ID = D.D_Attendance_DailyID  WHERE D.ParentID = " & _
                                  mDailyAttendanceDataset.PayRoll_DailyAttendanceTable.IDColumn.ColumnName.ToString

        Return strSQL

    End Function

    ''' <summary>
    ''' Daily attendance rows with employee, department and leave names; the LEFT JOIN keeps rows
    ''' that have no leave.
    ''' </summary>
    Private Function GetDailyAttendance() As String
        Dim strSQL As String = ""

        ' BtnColumn and Unavailable are constants produced by the query, so they are false on
        ' every returned row and do not come from any stored column.
        strSQL = "SELECT " & _
                        "CAST(0 AS bit) As BtnColumn, " & _
                        "L.ID As AttendanceID_Main, " & _
                        "L.Dated, " & _
                        "L.EMP_ID, " & _
                        "L.Midnight as Existing, " & _
                        "L.Mark, " & _
                        "Convert(numeric(18,2),L.Result) As Result, " & _
                        "L.LEAVE_ID, " & _
                        "MD_LEAVE.Name as LEAVE_Name, " & _
                        "(E.Name + '  [' + MD_DEPARTMENT.Name + ']') as EmpName, " & _
                        "E.PRESENT_UNIT_ID AS UnitID, " & _
                        "E.PRESENT_CLASS_GROUP_DETAILS_ID AS ClassID, " & _
                        "L.LateMark AS LateMark, " & _
                        "L.OTHRS AS OTHRS, " & _
                         "CAST(0 AS bit) AS Unavailable " & _
                        "FROM D_Attendance_Daily L " & _
                        "INNER JOIN " & TBL.Employee.GetTableName & " " & _
                        "E ON L.EMP_ID = E.ID " & _
                        "INNER JOIN MD_DEPARTMENT ON E.DEPARTMENT_ID = MD_DEPARTMENT.ID " & _
                        "LEFT JOIN MD_LEAVE ON L.LEAVE_ID = MD_LEAVE.ID " & _
                        "WHERE L.Dated = " & mDailyAttendanceDataset.PayRoll_DailyAttendanceTable.CurrentDateColumn.ColumnName.ToString

        Return strSQL
    End Function

#End Region

#Region " Public Functions "

    ''' <summary>
    ''' Fill adds rows to whatever the table already holds; with a primary key, matching rows are
    ''' refreshed instead.
    ''' </summary>
    Public Sub FillAttendanceDetailsData()
        Dim da As SqlClient.SqlDataAdapter
        da = TBF.GetDataAdapter(Me.GetDailyAttendanceDetails.ToString)
        ' Rows land in PayRoll_DailyAttendanceDetailsTable. Its Diff and CurrentMark columns come
        ' from the aliases in GetDailyAttendanceDetails, so renaming an alias there changes the
        ' column the table receives.
        da.Fill(Me.mDailyAttendanceDataset.PayRoll_DailyAttendanceDetailsTable)
    End Sub

    ''' <summary>
    ''' Loads PayRoll_DailyAttendanceTable from GetDailyAttendance. The date filter is the text of
    ''' CurrentDateColumn's name placed into the SQL, so the rows returned depend on how the server
    ''' resolves that name against L.Dated.
    ''' </summary>
    Public Sub FillDailyAttendance()
        Dim da As SqlClient.SqlDataAdapter
        da = TBF.GetDataAdapter(Me.GetDailyAttendance.ToString)
        da.Fill(Me.mDailyAttendanceDataset.PayRoll_DailyAttendanceTable)
    End Sub

    ''' <summary>
    ''' Saves a new daily attendance row through gen_ins_D_AttendanceDaily; all values go as
    ''' parameters, not as SQL text.
    ''' </summary>
    Public Sub InsertDailyAttendance(ByVal CurrentDate As Date, _
                                     ByVal EmpID As Integer, _
                                     ByVal Result As Double, _
                                     ByVal LeaveID As Integer, _
                                     ByVal LateMark As Boolean, _
                                     ByVal Mark As Integer, _
                                     ByVal OTHrs As Decimal, _
                                     ByVal SlipHrs As Decimal, _
                                     ByVal IsLocked As Boolean, _
                                     ByVal IsProduction As Boolean, _
                                     ByVal UnitID As Integer, _
                                     ByVal ClassDtlsID As Integer)

        ' In VB, (11) is the upper bound, so the array has twelve slots, 0 to 11, and every one is
        ' filled below.
        Dim pParmArray(11) As SqlClient.SqlParameter
        pParmArray(0) = New SqlClient.SqlParameter("@Dated", CurrentDate)
        pParmArray(1) = New SqlClient.SqlParameter("@EMP_ID", EmpID)
        pParmArray(2) = New SqlClient.SqlParameter("@RESULT", Result)
        pParmArray(3) = New SqlClient.SqlParameter("@LEAVE_ID", LeaveID)
        pParmArray(4) = New SqlClient.SqlParameter("@LateMark", LateMark)
        pParmArray(5) = New SqlClient.SqlParameter("@MARK", Mark)
        pParmArray(6) = New SqlClient.SqlParameter("@OTHRS", OTHrs)
        pParmArray(7) = New SqlClient.SqlParameter("@SLIP_HRS", SlipHrs)
        pParmArray(8) = New SqlClient.SqlParameter("@IS_LOCKED", IsLocked)
        pParmArray(9) = New SqlClient.SqlParameter("@IS_PRODUCTION", IsProduction)
        pParmArray(10) = New SqlClient.SqlParameter("@UnitId", UnitID)
        pParmArray(11) = New SqlClient.SqlParameter("@ClassGroupDetails_Id", ClassDtlsID)


        Try
            ' Stored procedure errors are passed on to the caller.
            TBF.ExecuteSP("gen_ins_D_AttendanceDaily", pParmArray)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Same parameters as the insert, but Result is Decimal and Mark a String here, where the
    ''' insert takes Double and Integer.
    ''' </summary>
    Public Sub UpdateDailyAttendance(ByVal CurrentDate As Date, _
                                     ByVal EmpID As Integer, _
                                     ByVal Result As Decimal, _
                                     ByVal LeaveID As Integer, _
                                     ByVal LateMark As Boolean, _
                                     ByVal Mark As String, _
                                     ByVal OTHrs As Decimal, _
                                     ByVal SlipHrs As Decimal, _
                                     ByVal IsLocked As Boolean, _
                                     ByVal IsProduction As Boolean, _
                                     ByVal UnitID As Integer, _
                                     ByVal ClassDtlsID As Integer)

        ' Same twelve names as the insert. Here @RESULT goes as Decimal rather than Float, and
        ' @MARK goes as NVarChar rather than Int, so gen_upd_D_AttendanceDaily receives text where
        ' the insert procedure receives a number.
        Dim pParmArray(11) As SqlClient.SqlParameter
        pParmArray(0) = New SqlClient.SqlParameter("@Dated", CurrentDate)
        pParmArray(1) = New SqlClient.SqlParameter("@EMP_ID", EmpID)
        pParmArray(2) = New SqlClient.SqlParameter("@RESULT", Result)
        pParmArray(3) = New SqlClient.SqlParameter("@LEAVE_ID", LeaveID)
        pParmArray(4) = New SqlClient.SqlParameter("@LateMark", LateMark)
        pParmArray(5) = New SqlClient.SqlParameter("@MARK", Mark)
        pParmArray(6) = New SqlClient.SqlParameter("@OTHRS", OTHrs)
        pParmArray(7) = New SqlClient.SqlParameter("@SLIP_HRS", SlipHrs)
        pParmArray(8) = New SqlClient.SqlParameter("@IS_LOCKED", IsLocked)
        pParmArray(9) = New SqlClient.SqlParameter("@IS_PRODUCTION", IsProduction)
        pParmArray(10) = New SqlClient.SqlParameter("@UnitId", UnitID)
        pParmArray(11) = New SqlClient.SqlParameter("@ClassGroupDetails_Id", ClassDtlsID)

        Try
            ' No row ID is sent. Which row changes rests on what gen_upd_D_AttendanceDaily does
            ' with these twelve values.
            TBF.ExecuteSP("gen_upd_D_AttendanceDaily", pParmArray)
        Catch ex As Exception
            ' Rethrowing with Throw ex, as in every write method here, hands the caller the same
            ' exception object, so callers see the stored procedure's SqlException type.
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Adds one in/out time entry under the daily attendance record ParentID.
    ''' </summary>
    Public Sub InsertDailyAttendanceDetails(ByVal ParentID As Integer, _
                                            ByVal Mark As Integer, _
                                            ByVal InTime As DateTime, _
                                            ByVal OutTime As DateTime, _
                                            ByVal IsLocked As Boolean)

        ' Four slots, 0 to 3. ParentID is sent as @D_Attendance_DailyID, the column
        ' GetDailyAttendanceDetails joins to A.ID, so the new entry appears under that daily
        ' record on the next details fill.
        Dim pParmArray(3) As SqlClient.SqlParameter
        pParmArray(0) = New SqlClient.SqlParameter("@D_Attendance_DailyID", ParentID)
        pParmArray(1) = New SqlClient.SqlParameter("@InTime", InTime)
        pParmArray(2) = New SqlClient.SqlParameter("@OutTime", OutTime)
        pParmArray(3) = New SqlClient.SqlParameter("@IS_LOCKED", IsLocked)

        Try
            TBF.ExecuteSP("gen_ins_D_AttendanceDetails", pParmArray)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' The entry to update is identified by ID alone.
    ''' </summary>
    Public Sub UpdateDailyAttendanceDetails(ByVal ParentID As Long, _
                                            ByVal InTime As DateTime, _
                                            ByVal OutTime As DateTime, _
                                            ByVal ID As Long, _
                                            ByVal IsLocked As Boolean)

        ' ID arrives as Long and is sent as a BigInt parameter. InTime and OutTime replace the
        ' stored times, and these are the values the Diff column of the details query is later
        ' computed from.
        Dim pParmArray(3) As SqlClient.SqlParameter
        pParmArray(0) = New SqlClient.SqlParameter("@ID", ID)
        pParmArray(1) = New SqlClient.SqlParameter("@InTime", InTime)
        pParmArray(2) = New SqlClient.SqlParameter("@OutTime", OutTime)
        pParmArray(3) = New SqlClient.SqlParameter("@IS_LOCKED", IsLocked)

        Try
            TBF.ExecuteSP("gen_upd_D_AttendanceDetails", pParmArray)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Removes every time entry that belongs to one daily attendance record.
    ''' </summary>
    Public Sub DeleteAttendanceDetails(ByVal ParentID As Integer)

        ' One slot, index 0. The procedure name and parameter select entries by their parent daily
        ' record, not by entry ID.
        Dim pParmArray(0) As SqlClient.SqlParameter
        pParmArray(0) = New SqlClient.SqlParameter("@D_Attendance_DailyID", ParentID)

        Try
            TBF.ExecuteSP("gen_del_DailyAttendanceDetailsByDailyID", pParmArray)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Deletes one daily attendance row by its ID.
    ''' </summary>
    Public Sub DeleteAttendance(ByVal ID As Integer)

        Dim pParmArray(0) As SqlClient.SqlParameter
        ' Details rows point at daily rows through D_Attendance_DailyID. Calling
        ' DeleteAttendanceDetails with the same ID targets the time entries of the record removed
        ' here.
        pParmArray(0) = New SqlClient.SqlParameter("@ID", ID)

        Try
            ' Only the ID is sent. Nothing is removed from the in-memory dataset tables here, so
            ' they keep the row until they are refilled.
            TBF.ExecuteSP("gen_del_DailyAttendanceByID", pParmArray)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#End Region

End Class
