''' <summary>Guess: ids of the voucher types the screens enter (excise receipts only so far).</summary>
Public Enum VoucherTypes
    ExciseReceipts = 304
    ''' <summary>Guess: the physical stock voucher type's id.</summary>
    PhysicalStock = 305
End Enum
