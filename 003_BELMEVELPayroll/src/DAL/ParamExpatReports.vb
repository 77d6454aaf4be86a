Imports System.Data.SqlClient

Namespace DAL
    ''' <summary>
    ''' Data of the expatriate reports (visa expiry), read from the employee master.
    ''' </summary>
    Public Class ParamExpatReports

        ''' <summary>
        ''' Employees with a visa expiry date, soonest first: all of them when ShowAllEmployees, else
        ''' (with ShowExpiryInDays) those whose visa expires within ExpiryInNextnDays days.
        ''' </summary>
        Public Function VisaExpiryReport(ByVal options As IParamExpatReports) As DataSet
            Dim sql As String = "SELECT * FROM EmployeeMaster WHERE VisaExpiryDate IS NOT NULL"
            Dim limit As Boolean = options IsNot Nothing AndAlso Not options.ShowAllEmployees AndAlso options.ShowExpiryInDays
            If limit Then sql &= " AND VisaExpiryDate <= @Until"
            Dim ds As New DataSet("VisaExpiry")
            Using da As New SqlDataAdapter(sql & " ORDER BY VisaExpiryDate", BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
                If limit Then da.SelectCommand.Parameters.AddWithValue("@Until", Today.AddDays(options.ExpiryInNextnDays))
                da.Fill(ds)
            End Using
            Return ds
        End Function
    End Class
End Namespace
