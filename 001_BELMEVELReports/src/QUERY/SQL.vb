Namespace QUERY
    ''' <summary>
    ''' The SQL texts of the manufacturing reports, as String.Format patterns: {0} is the order number
    ''' (the stock movements' TrackingNumber), {1} and {2} the start and end dates, each already
    ''' quoted by the caller (SqlString). Guess: the orders with their process are kept in
    ''' tblMfgOrder (OrderNo, OrderDate, ProcessName, StartDate, EndDate); the movements are the
    ''' StockVouchers rows.
    ''' </summary>
    Public NotInheritable Class SQL
        Private Sub New()
        End Sub

        ''' <summary>The orders placed up to {0}: order number, order date.</summary>
        Public Const FRMMFGORDERDETAILS_QUERY_1 As String = "SELECT OrderNo, OrderDate FROM tblMfgOrder WHERE OrderDate <= {0} ORDER BY OrderNo"

        ''' <summary>The order's process: process name, start date, end date.</summary>
        Public Const FRMMFGORDERDETAILS_QUERY_2 As String = "SELECT ProcessName, StartDate, EndDate FROM tblMfgOrder WHERE OrderNo = {0}"

        ''' <summary>The order's opening stock before {1}: order number, quantity, value, date of the first movement.</summary>
        Public Const FRMMFGORDERDETAILS_QUERY_3 As String = "SELECT TrackingNumber, SUM(ActualQty) AS Qty, SUM(Amount) AS Amount, MIN(VoucherDate) AS OpeningDate FROM StockVouchers WHERE TrackingNumber = '{0}' AND VoucherDate < {1} GROUP BY TrackingNumber"

        ''' <summary>The order's closing stock at {1}: quantity, amount, order number, last date, movements, stock item, godown, batch.</summary>
        Public Const FRMMFGORDERDETAILS_QUERY_4 As String = "SELECT SUM(ActualQty) AS Qty, SUM(Amount) AS Amount, TrackingNumber, MAX(VoucherDate) AS ClosingDate, COUNT(*) AS Movements, StockItemID, GodownID, BatchName FROM StockVouchers WHERE TrackingNumber = '{0}' AND VoucherDate <= {1} GROUP BY TrackingNumber, StockItemID, GodownID, BatchName"

        ''' <summary>The order's gross cost, its inward movements from {1} to {2}: order number, value, quantity.</summary>
        Public Const FRMMFGORDERDETAILS_QUERY_5 As String = "SELECT TrackingNumber, SUM(Amount) AS Amount, SUM(ActualQty) AS Qty FROM StockVouchers WHERE TrackingNumber = '{0}' AND ActualQty > 0 AND VoucherDate BETWEEN {1} AND {2} GROUP BY TrackingNumber"

        ''' <summary>The order's deductions, its outward movements from {1} to {2}: order number, value, quantity.</summary>
        Public Const FRMMFGORDERDETAILS_QUERY_8 As String = "SELECT TrackingNumber, -SUM(Amount) AS Amount, -SUM(ActualQty) AS Qty FROM StockVouchers WHERE TrackingNumber = '{0}' AND ActualQty < 0 AND VoucherDate BETWEEN {1} AND {2} GROUP BY TrackingNumber"
    End Class
End Namespace
