Namespace Global.BELMEVEL.BizLogic
    ''' <summary>The stock items as the item lists show them (tblStockItem: ItemId, ItemName).</summary>
    Public Class Item
        Public ReadOnly Property List() As DataSet
            Get
                Dim ds As New DataSet
                ds.Tables.Add(New DBMisc().GetDataTableSQL("SELECT ID AS ItemId, Name AS ItemName FROM tblStockItem"))
                Return ds
            End Get
        End Property
    End Class
End Namespace
