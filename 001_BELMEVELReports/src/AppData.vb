Namespace Global.BELMEVEL
    ''' <summary>
    ''' Program-wide switches the reports read.
    ''' </summary>
    Public Class AppData
        ''' <summary>Whether the program may change the company database's SQL objects (functions) from the reports; off by default.</summary>
        Public Shared Property EnableSqlTransactions As Boolean
    End Class
End Namespace
