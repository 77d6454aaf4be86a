''' <summary>Whether an account group's balance is used for gross profit, as income or expense.</summary>
Public Enum eIfGP As Integer
    NA = 0
    Income = 1
    Expense = 2
End Enum
