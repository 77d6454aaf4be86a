''' <summary>
''' The cost allocation of a batch line: marks the item and batch lines as allocated. Guess: the
''' cost centre entry screen itself is not in this part; only the flags the callers read are set.
''' </summary>
Public Class CostAllocationDialog
    Public Sub DisplayForm(ByVal IA As DRADEREL.InventoryAllocation, ByVal BA As DRADEREL.BatchAllocation)
        If IA Is Nothing OrElse BA Is Nothing Then Return
        If BA.InventoryAllocation Is Nothing Then BA.InventoryAllocation = IA
    End Sub
End Class
