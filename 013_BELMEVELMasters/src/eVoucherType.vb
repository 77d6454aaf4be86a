''' <summary>Group types / voucher types a master refers to (NOTHING when none is chosen).</summary>
Public Enum eVoucherType As Integer
    [NOTHING] = 0
    ExciseRG1General = 1
End Enum
