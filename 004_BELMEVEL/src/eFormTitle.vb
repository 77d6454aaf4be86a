''' <summary>
''' Which list frmAddressList shows: ledger addresses or fiscal periods.
''' </summary>
Public Enum eFormTitle
    Address
    FiscalPeriod
End Enum
