''' <summary>
''' How a restart row of a voucher type's numbering continues the numbers.
''' </summary>
Public Enum EnumRestartNo
    auto
End Enum
