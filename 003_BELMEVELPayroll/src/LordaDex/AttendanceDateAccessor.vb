' Reads one employee's daily attendance for a calendar month, together with the in and out times
' recorded for each day. The constructor only stores the employee and a date inside the wanted
' month. GetData turns that date into a month window and fills a table, ordered by day, in a
' single query.
Imports System.Data.SqlClient

Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' The daily attendance of one employee in one month, with the in and out times of each day.
    ''' </summary>
    Public Class AttendanceDateAccessor
        Private ReadOnly m_EmpID As Integer
        Private ReadOnly m_Month As DateTime

        Public Sub New(ByVal empID As Integer, ByVal month As DateTime)
            m_EmpID = empID
            m_Month = month
        End Sub

        Public Function GetData() As DataTable
            Dim table As New DataTable("D_Attendance_Daily")
            ' The LEFT JOIN keeps days that have no detail row, with their InTime and OutTime as
            ' DBNull, and a day with several detail rows appears once per row.
            Using da As New SqlDataAdapter("SELECT L.ID, L.Dated, L.Mark, L.Result, D.InTime, D.OutTime FROM D_Attendance_Daily L LEFT JOIN D_Attendance_Details D ON L.ID = D.D_Attendance_DailyID WHERE L.EMP_ID = @EmpID AND L.Dated >= @From AND L.Dated < @To ORDER BY L.Dated", BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
                ' The window is half-open. A month value of the 15th gives From the 1st and To the
                ' 1st of the next month, so rows late on the last day still match.
                Dim first As New DateTime(m_Month.Year, m_Month.Month, 1)
                da.SelectCommand.Parameters.AddWithValue("@EmpID", m_EmpID)
                da.SelectCommand.Parameters.AddWithValue("@From", first)
                da.SelectCommand.Parameters.AddWithValue("@To", first.AddMonths(1))
                da.Fill(table)
            End Using
            Return table
        End Function
    End Class
End Namespace
