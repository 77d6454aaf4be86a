Namespace Global.DRADEREL
    ''' <summary>A stock item as read from tblItems (BELMEVELConnection.GetItemOnID).</summary>
    Public Class Item
        Public Property ItemID As Integer
        Public Property ItemCode As String
        Public Property ItemName As String
        Public Property StockGroupID As Integer
    End Class
End Namespace
