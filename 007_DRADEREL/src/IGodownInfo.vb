''' <summary>
''' A voucher entered for one godown (the stock journal); the screens read the quantity decimals
''' through it.
''' </summary>
Public Interface IGodownInfo
    Property Godown() As Godown
End Interface
