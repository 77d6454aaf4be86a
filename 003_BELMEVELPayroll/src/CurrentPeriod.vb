Imports System.Data.SqlClient

''' <summary>
''' The payroll period of today.
''' </summary>
Public Module CurrentPeriod
    ''' <summary>The ID of the payroll period (tbl_payroll_payrollPeriod) today falls in; 0 when
    ''' there is none. Guess: a period row holds its first and last day (PeriodStartDate,
    ''' PeriodEndDate), as the payroll datasets do.</summary>
    Public Function CurrentPeriodId() As Integer
        Using cn As New SqlConnection(BELMEVEL.Constants.strConn), _
              cmd As New SqlCommand("SELECT periodId FROM tbl_payroll_payrollPeriod WHERE @Today BETWEEN PeriodStartDate AND PeriodEndDate", cn)
            cmd.Parameters.AddWithValue("@Today", Today)
            cn.Open()
            Dim id As Object = cmd.ExecuteScalar()
            If id Is Nothing OrElse IsDBNull(id) Then Return 0
            Return CInt(id)
        End Using
    End Function
End Module
