Imports System.Data.SqlClient

Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' The attendance record of a month for an employee, a group or all employees (mark).
    ''' </summary>
    Public Class AttendanceAccessor
        Private ReadOnly m_ID As Integer
        Private ReadOnly m_EmpID As Integer
        Private ReadOnly m_Mark As Integer
        Private ReadOnly m_Month As Integer
        Private ReadOnly m_Year As Integer
        Private ReadOnly m_UserID As Integer
        Private ReadOnly m_Dated As DateTime

        Public Sub New(ByVal id As Integer, ByVal empID As Integer, ByVal mark As Integer, ByVal month As Integer, ByVal year As Integer, ByVal userID As Integer, ByVal dated As DateTime, ByVal leaveID As Integer)
            m_ID = id : m_EmpID = empID : m_Mark = mark : m_Month = month : m_Year = year
            m_UserID = userID : m_Dated = dated
        End Sub

        ''' <summary>
        ''' Saves the month's attendance record (first day of the month) and reads back its ID; the
        ''' reader closes its connection when closed.
        ''' </summary>
        Public Function UpdateAttendanceNew() As IDataReader
            Dim cn As New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
            Dim cmd As New SqlCommand("INSERT INTO D_Attendance_Daily (EMP_ID, Mark, Dated) VALUES (@EmpID, @Mark, @Dated); SELECT SCOPE_IDENTITY() AS ID", cn)
            cmd.Parameters.AddWithValue("@EmpID", m_EmpID)
            cmd.Parameters.AddWithValue("@Mark", m_Mark)
            cmd.Parameters.AddWithValue("@Dated", New DateTime(m_Year, m_Month, 1))
            cn.Open()
            Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
        End Function
    End Class
End Namespace
