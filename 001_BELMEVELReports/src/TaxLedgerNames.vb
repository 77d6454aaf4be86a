''' <summary>
''' The ledgers the company books its taxes to, by ID, from the company settings (a guess at the
''' setting names: SalesCSTLedgerID); 0 when not set.
''' </summary>
Public Class TaxLedgerNames
    ''' <summary>The ledger central sales tax on sales is booked to.</summary>
    Public ReadOnly Property SalesCST As Integer
        Get
            Return CInt(Val(gCompanyStringSettings.GetSetting("SalesCSTLedgerID")))
        End Get
    End Property
End Class
