''' <summary>Nature of stock of an account group: whether its ledgers affect stock.</summary>
Public Enum eNoS As Integer
    NA = 0
    AffectStock = 1
End Enum
