''' <summary>
''' The serial numbers of an item line. Guess: True when the line needs serial numbers entered
''' (the item tracks them and the line has fewer than its quantity).
''' </summary>
Public NotInheritable Class SerialNoListView
    Public Shared Function DisplaySerialNoList(ByVal IA As DRADEREL.InventoryAllocation, ByVal voucherType As DRADEREL.VoucherTypeInfo, ByVal voucherDate As Date) As Boolean
        If IA Is Nothing OrElse IA.ItemAccount Is Nothing OrElse Not IA.ItemAccount.TrackSerialNumbers Then Return False
        Dim count As Integer = If(IA.SerialNos Is Nothing, 0, IA.SerialNos.Count)
        Return count < Math.Abs(IA.ActualQuantity)
    End Function
End Class
