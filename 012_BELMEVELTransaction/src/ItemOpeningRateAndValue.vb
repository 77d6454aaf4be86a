''' <summary>
''' The manufacturing and expiry dates of an item's batch in a godown. Reads table BatchMaster
''' (StockItemID, GodownID, BatchName, MfgDate, ExpiryDate), which Company.sql lacks.
''' </summary>
Public Class ItemOpeningRateAndValue
    Public Property MfgDate As Date
    Public Property ExpiryDate As Date

    Public Sub GetOpeningRateAndValue(ByVal stockItemID As Integer, ByVal batchName As String, ByVal godownID As Integer)
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT MfgDate, ExpiryDate FROM BatchMaster WHERE StockItemID = @p0 AND GodownID = @p1 AND BatchName = @p2", stockItemID, godownID, batchName)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return
        If Not IsDBNull(dt.Rows(0)("MfgDate")) Then MfgDate = CDate(dt.Rows(0)("MfgDate"))
        If Not IsDBNull(dt.Rows(0)("ExpiryDate")) Then ExpiryDate = CDate(dt.Rows(0)("ExpiryDate"))
    End Sub
End Class
