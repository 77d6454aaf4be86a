' Holds one key; MovementAnalysis.CommissionLedgerAnalysis is a separate value.
Namespace WID.Reports
Public Class Commission
    'Ledger commission
    Public Const LedgerCommission As String = "{a8b7f07c-2ed7-4ce7-8daf-eb9d5d4e718b}"
End Class
End Namespace
