''' <summary>
''' Kinds of master record in SQL_MASTER.MASTERTYPE.
''' </summary>
Public Enum MasterType
    Ledger = 1
    Group = 2
    Item = 3
    Godown = 4
End Enum
