''' <summary>
''' Queries the report dialogs run to fill their lists.
''' </summary>
Public Module Commonfunctions
    ''' <summary>The result of the query, one table per result set.</summary>
    Public Function SelectDataInDataSet(ByVal sql As String) As DataSet
        Return TPLUSPLUS.DB.FillDataSet(sql)
    End Function
End Module
