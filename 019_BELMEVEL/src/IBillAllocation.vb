''' <summary>
''' Describes one bill reference on an accounting line: the bill's name, type, date, credit period,
''' amount and currency. It also carries TDS and service-tax ledger details and child collections
''' for interest and commission allocations.
''' </summary>
Public Interface IBillAllocation

    Property CurrencyID() As Integer
    Property Amount() As Decimal
    Property BillCreditPeriod() As String
    Property BillDate() As Date
    Property BillType() As eBillType
    Property Name() As String
    Property ServiceTaxLedger() As String
    Property TDSBillAmount() As Decimal
    '@TDS Proper -- TDS In Voucher
    Property VCHSurchargeAmount() As Decimal
    Property TBillPName() As String
    Property VCHTDSAmount() As Decimal
    Property IsForexRate() As Boolean

    Property TDSLedgerNC() As String
    Property TDSDeducteeIsSpecialRate() As Boolean

    Property TDSDeducteeSectionNumber() As String
    Property TDSDeducteeSpecialRate() As Decimal

    ''' <summary>
    ''' These two properties hold ledger objects, alongside the string ledger names ServiceTaxLedger
    ''' and TDSLedgerNC declared above.
    ''' </summary>
    Property ServiceTaxLedgerAccount() As ILedger
    Property TDSLedgerAccount() As ILedger
    Property IsCommissionPayment() As Boolean

    ReadOnly Property List_InterestCollections() As IInterestCollections
    ReadOnly Property List_CommissionSalesVouchersAllocations() As ICommissionSalesVouchersAllocations

End Interface
