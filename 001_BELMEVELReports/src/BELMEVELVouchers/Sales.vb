Namespace BELMEVELVouchers
    ''' <summary>A line of the Sales table (an order's or invoice's stock item line and the voucher it is on).</summary>
    <Serializable()> Public Class Sales
        Public Property Vouchers As New Vouchers
        Public Property Items As New SalesItem

        Public Sub New()
        End Sub

        ''' <summary>The line of the order refNumber for the stock item.</summary>
        Public Sub New(ByVal refNumber As String, ByVal stockItemID As Integer)
            Load("SELECT TOP 1 * FROM Sales WHERE RefNo = @p0 AND StockItemID = @p1", refNumber, stockItemID)
        End Sub

        ''' <summary>A reader over the Sales lines that meet the condition; closing it closes its connection.</summary>
        Public Function GetRecordsDR(ByVal condition As String) As SqlClient.SqlDataReader
            Return ReportGlobals.GetRecordsDR("SELECT * FROM Sales WHERE " & condition)
        End Function

        ''' <summary>Makes this the first Sales line that meets the condition (unchanged when none does).</summary>
        Public Sub GetRecord(ByVal condition As String)
            Load("SELECT TOP 1 * FROM Sales WHERE " & condition)
        End Sub

        Private Sub Load(ByVal sql As String, ByVal ParamArray values() As Object)
            Dim dt As DataTable = New DBMisc().GetDataTableSQL(sql, values)
            If dt.Rows.Count = 0 Then Exit Sub
            Dim r As DataRow = dt.Rows(0)
            Vouchers = New Vouchers(CInt(r("VouchersID")))
            Items = New SalesItem With {.Stockitemid = CInt(r("StockItemID")), .Qty = If(IsDBNull(r("Quantity")), 0, CDbl(r("Quantity")))}
        End Sub
    End Class
End Namespace
