''' <summary>
''' How a voucher type numbers its vouchers (the voucher type screen's numbering method).
''' </summary>
Public Enum NumberingMethodType
    auto
End Enum
