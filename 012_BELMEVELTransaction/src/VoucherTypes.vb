''' <summary>Guess: ids of the voucher types the screens enter (excise receipts only so far).</summary>
Public Enum VoucherTypes
    ExciseReceipts = 304
End Enum
