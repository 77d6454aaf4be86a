''' <summary>
''' Describes one accounting line of a voucher: the ledger and amount, tax and duty settings, and
''' payment details. Child collections for bill, cost-category, inventory, tax-bill, TDS and
''' interest allocations break the line down further.
''' </summary>
Public Interface IAccountingAllocation

#Region " Account Allocation Properties "

    Property CustomerAccount() As ILedger
    Property Amount() As Decimal
    Property IsDeemedPositive() As Boolean
    Property IsDrBackgroundEntry() As Boolean
    Property LedgerFromItem() As Boolean
    Property LedgerName() As String
    Property Narration() As String
    Property RateOfInvoiceTax() As Decimal
    Property RemoveZeroEntries() As Boolean
    Property STCRADJPercent() As Decimal
    Property TaxClassificationName() As eTaxClassification
    Property TDSPartyName() As String
    Property TypeOfDuty() As eTypeOfCalculations
    Property VATAssessableValue() As Decimal
    Property SerialNumInPla() As String
    Property VoucherFBTCategoryID() As Integer

    '@Credit Card
    Property CreditCardNo() As String
    Property BankName() As String
    Property ChequeNo() As String
    Property CashTendered() As Decimal
    Property Balance() As Decimal
    Property PaymentMode() As ePaymentMode

#End Region

#Region " Child Collections "

    ''' <summary>
    ''' Each List_ property is read-only, so callers add and remove entries through the returned
    ''' collection rather than replacing it.
    ''' </summary>
    ReadOnly Property List_BillAllocations() As IBillAllocations
    ReadOnly Property List_CategoryAllocations() As ICategoryAllocations
    ReadOnly Property List_InventoryAllocations() As IInventoryAllocations
    ReadOnly Property List_TaxBillAllocations() As ITaxBillAllocations
    ReadOnly Property List_TDSDeductions() As ITDSDeductions
#End Region

    ReadOnly Property List_InterestCollections() As IInterestCollections
    Property TypeOfTaxPayment() As eTypeOfTaxPayment

    Property StockItemName() As String
    ''' <summary>
    ''' SerialNos, unlike the List_ collections, is settable, so a caller may replace the whole
    ''' list.
    ''' </summary>
    Property SerialNos() As List(Of ISerialNumber)
End Interface
