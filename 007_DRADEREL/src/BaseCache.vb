''' <summary>
''' Query results for the maintenance screens, read from the company database.
''' </summary>
Public Class BaseCache

    ''' <summary>
    ''' The DataSet of a query (one table per result set).
    ''' </summary>
    Public Shared Function GetDataFromCacheManager(ByVal sql As String) As DataSet
        Return TPLUSPLUS.DB.FillDataSet(sql)
    End Function

End Class
