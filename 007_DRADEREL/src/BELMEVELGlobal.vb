''' <summary>
''' Stock item facts the voucher checks look up in the company database.
''' </summary>
Public Module BELMEVELGlobal

    ''' <summary>
    ''' True when the named stock item tracks serial numbers (each unit is named by its serial).
    ''' </summary>
    Public Function IsStockItemNamed(ByVal stockItemName As String) As Boolean
        Dim parameters As New Dictionary(Of String, Object)
        parameters.Add("@Name", stockItemName)
        Dim value As Object = TPLUSPLUS.DB.ExecuteScalar("SELECT TrackSerialNumbers FROM StockItems WHERE Name = @Name", parameters)
        Return value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
    End Function

End Module
