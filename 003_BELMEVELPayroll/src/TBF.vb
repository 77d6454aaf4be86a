Imports System.Data.SqlClient

''' <summary>
''' The data helpers the attendance and holiday code calls on the company database open now: an
''' adapter for a query, a stored procedure run with its parameters, and the company holiday
''' business layer.
''' </summary>
Public Module TBF

    Private Function NewConnection() As SqlConnection
        Return New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase()))
    End Function

    ''' <summary>An adapter whose Fill runs sql on the company database.</summary>
    Public Function GetDataAdapter(ByVal sql As String) As SqlDataAdapter
        Return New SqlDataAdapter(sql, NewConnection())
    End Function

    ''' <summary>Runs the stored procedure name with parameters; its errors reach the caller.</summary>
    Public Sub ExecuteSP(ByVal name As String, ByVal parameters() As SqlParameter)
        Using cn As SqlConnection = NewConnection(), cmd As New SqlCommand(name, cn)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.AddRange(parameters)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A new business layer of the company holiday calendar.</summary>
    Public ReadOnly Property CompanyHoliday() As ICompanyHoliday
        Get
            Return New CompanyHoliday
        End Get
    End Property

End Module
