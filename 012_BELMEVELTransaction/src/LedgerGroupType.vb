''' <summary>The account groups the POS screen looks ledgers up by ([Group].GroupID, as 013 General1.GroupPositionIndex numbers them).</summary>
Public Enum LedgerGroupType
    Duties_Taxes = 140
    Sales_Accounts = 230
End Enum
