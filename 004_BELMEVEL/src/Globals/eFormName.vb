''' <summary>
''' Forms recorded in SQL_COMMON.FORM.
''' </summary>
Public Enum eFormName
    Ledger = 1
    Group = 2
    VoucherType = 3
    Item = 4
End Enum
