''' <summary>
''' Holds a shared routine taking an inventory allocation and an optional batch allocation.
''' </summary>
Public Class DisplayForm

    Public Shared Sub AdditionalCost(ByVal IA As DRADEREL.InventoryAllocation, Optional ByVal BA As DRADEREL.BatchAllocation = Nothing)
    End Sub

End Class
