''' <summary>A sub-ledger of a tax ledger's associated ledger; ClosingBalance holds its tax rate (percent).</summary>
Public Class clsLedgerItem
    Public Property LedgerID As Integer
    Public Property ClosingBalance As Decimal
End Class
