Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' One day's attendance detail of an employee: in and out time, hours worked and units
    ''' produced. Save writes the times under the attendance record parentID (D_Attendance_Details,
    ''' through Attendance.InsertDailyAttendanceDetails); hours and units are not stored there.
    ''' </summary>
    Public Class AttendanceDtlNewAccesor
        Implements IAttendanceDtlNewAccesor

        Private ReadOnly m_ParentID As Integer
        Private ReadOnly m_Mark As Integer
        Private ReadOnly m_InTime As DateTime
        Private ReadOnly m_OutTime As DateTime

        Public Sub New(ByVal parentID As Integer, ByVal dated As DateTime, ByVal inTime As DateTime, ByVal outTime As DateTime, ByVal workHours As Decimal, ByVal userID As Integer, ByVal leaveID As Integer, ByVal mark As Integer, ByVal productID As Integer, ByVal customerID As Integer, ByVal unitsProduced As Decimal)
            m_ParentID = parentID : m_Mark = mark
            m_InTime = dated.Date.Add(inTime.TimeOfDay)
            m_OutTime = dated.Date.Add(outTime.TimeOfDay)
        End Sub

        Public Sub Save() Implements IAttendanceDtlNewAccesor.Save
            Call New BELMEVEL.Payroll.Attendance().InsertDailyAttendanceDetails(m_ParentID, m_Mark, m_InTime, m_OutTime, False)
        End Sub
    End Class
End Namespace
