' Holds three history keys, for items, ledgers and transactions, read through History without an
' instance.
Namespace WID.Reports
Public Class History
    Public Const ItemHistory As String = "{af820445-1497-4f6a-97c7-5981722969d4}"
    Public Const LedgerHistory As String = "{6c391bc9-5208-4b27-9e86-ee5fca1fdca1}"
    Public Const TransactionHistory As String = "{fcba0e6b-6d82-4d45-8c89-73d4c4b1191b}"
End Class
End Namespace
