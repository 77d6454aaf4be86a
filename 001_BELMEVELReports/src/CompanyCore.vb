''' <summary>The open company's core settings: the ledgers its taxes are booked to.</summary>
Public Class CompanyCore
    Public ReadOnly Property TaxLedgerNames As New TaxLedgerNames
End Class
