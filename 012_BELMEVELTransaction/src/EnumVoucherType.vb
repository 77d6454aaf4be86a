''' <summary>The voucher screens' own voucher kinds (the number is the kind's voucher type).</summary>
Public Enum EnumVoucherType
    CostOfPurchase = 1
End Enum
