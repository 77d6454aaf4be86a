''' <summary>
''' The kind of voucher a stock report row holds, as kept in its hidden voucher type cell. Guess:
''' NoStock (vouchers that move no stock, which do not drill down) is 0.
''' </summary>
Public Enum VoucherType
    NoStock = 0
End Enum
