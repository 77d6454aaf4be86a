''' <summary>The primary account groups a group can sit under.</summary>
Public Enum eAccountGroup As Integer
    BRANCH_DIVISIONS = 1
    CAPITAL_ACCOUNT = 2
    CURRENT_ASSETS = 3
    CURRENT_LIABILITIES = 4
    DIRECT_EXPENSES = 5
    DIRECT_INCOME = 6
    FIXED_ASSETS = 7
    INDIRECT_EXPENSES = 8
    INDIRECT_INCOME = 9
    INVESTMENTS = 10
    LOANS_ADVANCES = 11
    MISC_ADVANCE = 12
    SUSPENSE_ACCT = 13
    ASSETS = 14
    EXPENSES = 15
    INCOME = 16
End Enum
