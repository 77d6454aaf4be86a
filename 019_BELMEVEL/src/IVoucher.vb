' Declares the contract each voucher exposes: header, party and shipping text, currency amounts,
' status flags, linked detail lists, an XML round trip and persistence. Because it inherits
' INotifyPropertyChanged, implementers must expose the PropertyChanged event, and it also takes in
' ICSTDetails. Most properties are read-write. The read-only ones, such as Action, PendingAmount,
' View and the list properties, give callers values they cannot replace. No value is derived from
' another at this level.
Imports System
Imports System.Collections.Generic
Imports S = BELMEVEL.AppSettings

''' <summary>
''' Unlike the master contracts, IVoucher does not inherit IBaseMasterEntity and declares its own
''' Save, Delete and IsValid.
''' </summary>
Public Interface IVoucher
    Inherits System.ComponentModel.INotifyPropertyChanged, ICSTDetails

    Property [ChequeNumber]() As String
    Property [RemoteID]() As String
    ''' <summary>
    ''' VCHType, VoucherTypeName, VoucherTypeAbbr and VoucherTypeID each describe the voucher type
    ''' separately, and nothing in the contract keeps them consistent.
    ''' </summary>
    Property [VCHType]() As String
    Property [VoucherDate]() As Date
    Property [EffectiveDate]() As Date
    Property [VoucherNumber]() As String
    Property [VoucherTypeName]() As String
    ''' <summary>
    ''' Guid is typed as String rather than System.Guid, so the type does not enforce its format.
    ''' </summary>
    Property [Guid]() As String
    Property [IsCancelled]() As Boolean
    Property [IsInvoice]() As Boolean
    Property [IsOptional]() As Boolean
    Property [IsPostDated]() As Boolean
    Property [Narration]() As String
    Property [PrimaryKeyID]() As Integer
    ReadOnly Property Action() As String
    Property AlterID() As String
    Property UseForCompound() As Boolean
    Property UseForGainLoss() As Boolean
    Property EnteredBy() As String
    ''' <summary>
    ''' Three currency slots each pair an Integer currency with a Decimal amount. HasForex and
    ''' HasThirdCurrencyForex are independent settable Booleans, not computed from these fields.
    ''' </summary>
    Property [CurrencyOne]() As Integer
    Property [CurrencyTwo]() As Integer
    Property [CurrencyOneAmount]() As Decimal
    Property [CurrencyTwoAmount]() As Decimal
    Property [ConversionRatio]() As Decimal
    Property [Amount]() As Decimal
    Property [ForexAmount]() As Decimal
    Property [CurrencyThree]() As Integer
    Property [CurrencyThreeAmount]() As Decimal
    Property [CurrencyThreeForexAmount]() As Decimal
    Property [ThirdCurrencyConversionRation]() As Decimal
    Property [HasThirdCurrencyForex]() As Boolean
    Property [HasForex]() As Boolean
    ''' <summary>
    ''' PendingAmount is read-only and cannot be set through this contract.
    ''' </summary>
    ReadOnly Property [PendingAmount]() As Decimal
    Property [DiffActualQty]() As Boolean
    Property [UseTrackingNumber]() As Boolean
    Property [IsItemInvoice]() As Boolean
    ReadOnly Property [VoucherTypeAbbr]() As String
    Property IsAudited() As Boolean
    Property ForJobCosting() As Boolean
    ''' <summary>
    ''' ReconcileDate is a String, not a Date, so parsing it falls to the caller.
    ''' </summary>
    Property ReconcileDate() As String
    Property CmpTypeOfReturn() As String
    Property CmpAnnexureNo() As String
    Property DocumentName() As String
    Property RemindMe() As Boolean
    Property HowOften() As String
    Property StartDate() As DateTime
    Property IsMemorized() As Boolean

    Property FBTPaymentType() As String
    Property FBTFromDate() As DateTime
    Property FBTToDate() As DateTime
    Property FBTLedgerID() As Integer
    Property ProjectID() As Integer


    Property EntryStyle() As eEntryStyle
    Function GetXML() As String
    ''' <summary>
    ''' Reads from an XPathNavigator with a namespace manager, not from a string as IXML.LoadXML
    ''' does, while GetXML still returns a string.
    ''' </summary>
    Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
    ''' <summary>
    ''' EnteredOn is a settable DateTime and EnteredBy is a settable String, so the contract does
    ''' not stop either from being overwritten.
    ''' </summary>
    Property EnteredOn() As DateTime
#Region "Disputed Entry"
    Property IsDisputed() As Boolean
    Property DisputedNote() As String
#End Region
    Property IsCompleted() As Boolean

#Region "Additional Expense"
    Property AddlExpenseAmount() As Decimal
    Property AddlExpenseForexAmount() As Decimal

#End Region
    ''' <summary>
    ''' Save and Delete are Subs with no result, so a caller cannot learn of a failure from a return
    ''' value. IsValid returns its verdict as a Boolean.
    ''' </summary>
    Sub Save()
    Sub Delete()
    Function IsValid() As Boolean
    ''' <summary>
    ''' Vouchers, a BasePrimaryList of Voucher and IVoucher, implements IVoucherView, so that list
    ''' type can be returned here.
    ''' </summary>
    ReadOnly Property View() As IVoucherView
    Sub BeginUpdate()
    Sub EndUpdate()
    ''' <summary>
    ''' The property cannot be reassigned, but its type is a plain Dictionary, so callers can still
    ''' change its entries.
    ''' </summary>
    ReadOnly Property HtMastersNotExist() As Dictionary(Of String, String)
    Property IsSingleEntryMode() As Boolean
    Property IsAutoEntry() As Boolean
    Property VoucherTypeID() As Integer
    Property DestinationGodownID() As Integer
    Property CostCentreClassID() As Integer
    Property ProcessStatus() As eProcessStatus
    Property Status() As eStatus
    Property SequenceID() As Integer
    Property ManufacturingOrderNo() As String
    ''' <summary>
    ''' LIST_MANUFACTURINGORDERDETAILS is settable while the attachment list below is read-only, so
    ''' only the details list can be replaced as a whole.
    ''' </summary>
    Property LIST_MANUFACTURINGORDERDETAILS() As IManufacturingOrderDetails
    ReadOnly Property LIST_MANUFACTURINGORDERATTACHMENTDETAILS() As IManufacturingOrderAttachmentDetails
    Property CommissionBookedAmount() As Decimal
    Property CommissionBookedForexAmount() As Decimal
    Property PreviousVoucherDate() As Date
    Property POSCustomer() As String
    ReadOnly Property UseForExciseTraderInvoice() As Boolean
    ReadOnly Property UseForExciseManufacturing() As Boolean
    ReadOnly Property UseForProcessJournal() As Boolean
    Property TDSActChallDate() As Date
    Property TDSChlnType() As String
    Property ApplicableUpto() As Date
    Property SetOffClaimable() As eSetOffClaimable
    Property ShippedBy() As String
    Property MotorVehicleNo() As String
    Property ClassName() As String
    Property Destination() As String
    Property PartyLedgerName() As String
    Property PartyName() As String
    Property PriceLevel() As String
    Property Reference() As String
    Property VCHTDSBankName() As String
    Property Buyer() As String
    ''' <summary>
    ''' DateTimeofRemoval, DateTimeofInvoice and DueDateOfPymt are Strings, unlike the Date-typed
    ''' VoucherDate and ApplicableUpto, so no date format is enforced on them.
    ''' </summary>
    Property DateTimeofRemoval() As String
    Property DateTimeofInvoice() As String
    Property BuyerAddress() As String
    Property BasePartyName() As String
    Property STNo() As String
    Property FinalDestination() As String
    Property OrderRef() As String
    Property DueDateOfPymt() As String
    Property ShipDocumentNo() As String
    ''' <summary>
    ''' Each LIST_ and LISTS_ property from here on is read-only, so callers receive the list object
    ''' but cannot assign a new one.
    ''' </summary>
    ReadOnly Property LIST_ADDRESS() As IAddresses
    ReadOnly Property LIST_BUYERADDRESS() As IBuyerAddresses
    ReadOnly Property LIST_INVOICEDELNOTES() As IInvoiceDelNotes
    ReadOnly Property LIST_INVOICEORDERLIST() As IInvoiceOrderLists
    ReadOnly Property LIST_INVOICEQUOTATIONLIST() As IInvoiceQuotationLists
    ReadOnly Property LISTS_UDF() As IUDFLists
    ReadOnly Property LIST_ORDERTERMS() As IOrderTerms
    Property VoucherChequeName() As String
    Property VoucherCrossComment() As String
    Property IsPaymentPeriod() As Boolean
    ''' <summary>
    ''' Sequence is a Decimal and separate from the Integer SequenceID above.
    ''' </summary>
    Property Sequence() As Decimal
    Property VoucherClassID() As Integer
    Property IsCSTDelcaredGoodsSales() As Boolean
End Interface
