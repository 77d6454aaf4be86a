Namespace Global.DRADEREL
    ''' <summary>
    ''' A stock item: as read from tblItems (BELMEVELConnection.GetItemOnID), or as an item line of a
    ''' voucher in the transaction history, with the order or bill reference it was entered against.
    ''' </summary>
    <Serializable()> Public Class Item
        Public Property ItemID As Integer
        Public Property ItemCode As String
        Public Property ItemName As String
        Public Property StockGroupID As Integer
        Public Property RefNumber As String
        Public Property StockItemID As Integer
        Public Property StockItemName As String
    End Class
End Namespace
