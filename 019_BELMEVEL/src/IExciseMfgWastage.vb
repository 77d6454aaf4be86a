''' <summary>
''' Wastage entry against an issue batch ID with an adjusted quantity and a wastage figure, exposing
''' available and consumed quantities as read-only.
''' </summary>
Public Interface IExciseMfgWastage

    Property IssueBatchID() As Integer
    Property Adjusted_Qty() As Decimal
    Property Wastage() As Decimal
    ReadOnly Property AvailableQty() As Decimal
    ReadOnly Property ConsumedQty() As Decimal
End Interface
