''' <summary>Guess: ids of the voucher types and ledger kinds the POS screen creates (POS sales; normal and bill-wise ledgers).</summary>
Public NotInheritable Class clsVchTypes
    Public Const PosSales As Integer = 110
    Public Const LedType_Normal As Integer = 0
    Public Const LedType_Billwise As Integer = 1
End Class
