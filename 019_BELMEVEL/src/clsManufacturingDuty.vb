''' <summary>
''' Item categories and voucher row kinds; in each enum 0 is the not-applicable value.
''' </summary>
Public Enum eTypeOfItem
    NotApplicable = 0
    RawMaterial = 1
    SemiFinished = 2
    Finished = 3
    Machinery_or_Stores = 4
    PackingMaterial = 5
    Trading = 6
    Scrap = 7
End Enum
Public Enum eVoucherRowType
    NA = 0
    ExciseMfgDutyLedgerRow = 1
End Enum
