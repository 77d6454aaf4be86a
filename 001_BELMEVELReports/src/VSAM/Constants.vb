Namespace Global.VSAM
    ''' <summary>
    ''' Settings of the report database.
    ''' </summary>
    Public NotInheritable Class Constants
        ''' <summary>The connection string of the database the reports read (the company's).</summary>
        Public Shared ReadOnly Property pReportDBConnectionString As String
            Get
                Return SqlClientConnectionString(GetDatabase())
            End Get
        End Property
    End Class
End Namespace
