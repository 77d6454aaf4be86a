'Ledger Object
Public Interface ILedger
    Inherits IBaseMasterEntity

#Region "Methods"

    ''' <summary>
    ''' Makes a new IAliasLedger row; the existing aliases are read through the [Alias] view
    ''' declared below.
    ''' </summary>
    Function CreateAliasRow() As IAliasLedger

    Sub SaveAs(ByVal newName As String)

#End Region

#Region "Properties"

    ReadOnly Property [Alias]() As IAliasLedgerView

    ''' <summary>
    ''' Shadows hides the base master entity's View, so code holding an ILedger sees the typed
    ''' ILedgerView, while code holding the base interface still gets the base member.
    ''' </summary>
    Shadows ReadOnly Property View() As ILedgerView

    Property AccountGroup() As IAccountGroup

    Property TypeOfActivities() As eTypeOfActivities

    ''' <summary>
    ''' The side of OpBalance is kept apart in the Credit flag below. Bill, stock-in-hand and excise
    ''' opening rows use the same amount-plus-Credit pair.
    ''' </summary>
    Property OpBalance() As Decimal

    Property Credit() As Boolean 'Opening Balance will be Credit

    Property LedgerName() As String



    Property RateOfTaxCalculation() As Decimal

    Property ForServiceTax() As Boolean

    Property UseForVat() As Boolean

    Property PriceLevel() As IPriceLevel

    Property IsBillwiseOn() As Boolean

    ''' <summary>
    ''' The ledger's BillCreditPeriod is a whole number, while each bill row keeps its own
    ''' CreditPeriod both as a Date and as CreditPeriodString text.
    ''' </summary>
    Property BillCreditPeriod() As Integer

    Property IsCostCentresOn() As Boolean

    Property AffectsStock() As Boolean

    Property IsCondensed() As Boolean

    Property IsInputCredit() As Boolean

    Property IsInterestOn() As Boolean

    Property InterestOnBillwise() As Boolean

    Property OverrideAdvInterest() As Boolean

    Property OverrideInterest() As Boolean

    Property ReconcileStartDate() As Date

    Property AdditionalName() As String

    Property Address() As String

    Property IncomeTaxNumber() As String

    Property SalesTaxNumber() As String

    Property CSTNumber() As String

    Property VATTINNumber() As String

    Property StateCode() As Integer

    Property BankDetails() As String

    Property PinCode() As String

    Property LedgerContact() As String

    Property LedgerPhone() As String

    Property LedgerFax() As String

    Property EMail() As String

    Property Narration() As String

    Property RegistrationNumber() As String

    Property StRegDate() As Date

    Property PerSurCalculation() As Decimal

    Property UsedForTDSded() As Boolean

    Property TypeOfReturn() As Integer

    Property VendorType() As eVendorType

    Property City() As String

    Property UsedinVatReturn() As Boolean

    Property IgnoreTDSExempt() As Boolean

    Property DestinationCountry() As String

    Property PackageMarks() As String

    Property NumPackages() As String

    Property TarrifType() As Boolean

    Property VoucherCrossComment() As String


    Property BuyerName() As String

    Property PurchaseOrderNo() As String

    Property CreditLimit() As Decimal


    Property IsFavorite() As Boolean

    Property IsInActive() As Boolean

    Property IsAudited() As Boolean

    ''' <summary>
    ''' MaintainCommission, CommissionRate, CommissionCalculationMethod, OverrideCommission and
    ''' CommissionOnRealisation are independent properties; none is derived from another through
    ''' this interface.
    ''' </summary>
    Property MaintainCommission() As Boolean

    Property CommissionRate() As Decimal



    'Tax Information
    Property ExciseRegNo() As String

    Property ExciseRange() As String

    Property ExciseDivision() As String

    Property ExciseCommissionerate() As String

    ''' <summary>
    ''' Uses the same eNatureOfPurchase enum as IPurchaseInvoice.NatureOfPurchase, so ledger
    ''' defaults and invoices share one list of values.
    ''' </summary>
    Property ExciseNatureOfPurchase() As eNatureOfPurchase

    Property ExciseServiceProviderRegNo() As String

    Property ExciseECCNo() As String
    Property IsFBTApplicable() As Boolean



    Property LedgerFBTCategory() As eFBTCategory

    Property AppliedTo() As String

    'Billing Details
    Property BillingAddress() As ILedgerAddressDetail

    'Shipping Details

    Property ShippingAddress() As ILedgerAddressDetail

    'Statement of Accounts

    Property StatementAddress() As ILedgerAddressDetail

    Property CommissionCalculationMethod() As eCommissionCalculationMethod

    Property OverrideCommission() As Boolean

    Property CommissionOnRealisation() As Boolean


    ReadOnly Property RemoteID() As String

    Property DepreciationRate() As Decimal

    Property DepreciationRateForIT() As Decimal

    Property DepreciationOpeningBalance() As Decimal

    Property OpeningBalAsPerITAct() As Decimal


    Property IsTCSApplicable() As Boolean

    Property TDSDeducteeTypeID() As eDeducteeType
    Property TDSRateNameID() As eTDSRateName
    Property IsTDSApplicable() As Boolean

    Property IgnoreExemptionLimit() As Boolean

    Property IsLowerNoDeductionApplicable() As Boolean

    Property SectionNumber() As eSectionNumber

    Property TDSLowerRate() As Decimal

    Property FirstSignatory() As String
    Property SecondSignatory() As String
    Property ChequeTemplateFilename() As String


    Property MethodOfDutyCalculation() As eMethodOfCalculation


    Property TypeOfTDSLedger() As eNatureOfPayment

    Property TaxClassificationName() As eTaxClassification

    'Duty/Tax Details
    Property TypeOfDutyTax() As eTypeOfDutyTax

    Property ServiceCategory() As eServiceCategory

    Property IsExempted() As Boolean

    Property ServiceTaxClassification() As eServiceTaxClassification

    Property NotificationNumber() As String

    Property SalesInvoiceTemplate() As String

    ''' <summary>
    ''' Currency, together with the three ForEx opening-balance properties below it, describes the
    ''' opening balance in a foreign currency.
    ''' </summary>
    Property Currency() As ICurrency

    ''' <summary>
    ''' The forex opening balance is carried both as text and as a Decimal with a conversion rate.
    ''' Bill rows and stock-in-hand rows declare the same trio of text, amount and rate.
    ''' </summary>
    Property ForExOpeningBalAmountString() As String

    Property ForexOpeningBalance() As Decimal

    Property ForExConversionRate() As Decimal

    Property DutyHead() As IExciseTypeOfDuty

    Property IsPayRollGenerated() As Boolean

    Property HasImage() As Boolean

#End Region

#Region "Views"
    ''' <summary>
    ''' Each child collection below pairs a view with a factory whose return type is that view's row
    ''' type. For example, BillAllocations lists ILedgerBillWiseAllocation rows and
    ''' CreateBillAllocationsRow makes one more.
    ''' </summary>
    ReadOnly Property BillAllocations() As ILedgerBillWiseAllocationView
    Function CreateBillAllocationsRow() As ILedgerBillWiseAllocation

    ''' <summary>
    ''' Interest rows of type ILedgerInterestDetail exist both here on the ledger and on each bill
    ''' row through ILedgerBillWiseAllocation.InterestDetails.
    ''' </summary>
    ReadOnly Property InterestDetails() As ILedgerInterestDetailView
    Function CreateInterestDetailsRow() As ILedgerInterestDetail

    ''' <summary>
    ''' The factory for this view is CreateStockInHandRow, not CreateLedgerStockInHandRow.
    ''' </summary>
    ReadOnly Property LedgerStockInHand() As ILedgerStockInHandView

    Function CreateStockInHandRow() As ILedgerStockInHand

    ''' <summary>
    ''' BillingAddress, ShippingAddress and StatementAddress above are single values of the same
    ''' ILedgerAddressDetail type as these rows.
    ''' </summary>
    ReadOnly Property AddressDetails() As ILedgerAddressDetailView
    Function CreateAddressDetailsRow() As ILedgerAddressDetail

    ''' <summary>
    ''' The matching view can sum these rows through GetTotalAllocatedAmount.
    ''' </summary>
    ReadOnly Property ExciseOpeningBalanceDetail() As ILedgerExciseOpeningBalanceDetailView
    Function CreateExciseOpeningBalanceDetail() As ILedgerExciseOpeningBalanceDetail

    ''' <summary>
    ''' Attachments are reachable both as this typed view and as the untyped IList that
    ''' GetAttachments returns.
    ''' </summary>
    ReadOnly Property Attachment() As IAttachmentView
    Function CreateAttachment() As IAttachment

#End Region

    ''' <summary>Columns of the ledger row the older screens read and set by name.</summary>
    Property ID() As Integer
    Property BankDetailsID() As Integer
    Property GroupsID() As Integer
    Property InterestDetailsRangeID() As Integer
    Property LastModifiedBy() As String
    Property ParentID() As Integer
    Property ExCiseDetailsID() As Integer
    Property GroupNo() As Integer
    ''' <summary>The ledger's key across companies; a new ledger is given a fresh one.</summary>
    Shadows Property GUID() As String
    ''' <summary>Sets a column of the ledger row by its name.</summary>
    Sub SetField(ByVal fieldName As String, ByVal value As Object)
    ''' <summary>A new, unsaved ledger to fill in (source: a ledger whose settings it starts from, or Nothing).</summary>
    Function CreateNewTemplate(Optional ByVal source As Object = Nothing) As ILedger
    ''' <summary>The ledger's attachments (each with FileName and Id).</summary>
    Function GetAttachments() As IList
End Interface


''' <summary>
''' The collection view for ledgers; CreateLedger hands out a new ILedger, and CreateNewTemplate on
''' a ledger is the other way to start one.
''' </summary>
Public Interface ILedgerView
    Inherits IBaseMasterView

    Function CreateLedger() As ILedger

End Interface
