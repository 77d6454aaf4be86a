''' <summary>
''' Reads lists that are not vouchers themselves (held bills, ...) from the open company's
''' database for the screens' grids.
''' </summary>
Public Class DAExtractNonVoucherData

    ''' <summary>The rows of the query sql, for a grid's data source.</summary>
    Public Function GetDataForGrid(ByVal sql As String) As DataTable
        Return New BELMEVEL.DBMisc().GetDataTableSQL(sql)
    End Function
End Class
