''' <summary>One item line of a voucher as the transaction history reads it: the stock item and
''' the order or bill reference it was entered against.</summary>
<Serializable()> Public Class Item
    Public Property RefNumber As String
    Public Property StockItemID As Integer
    Public Property StockItemName As String
End Class
