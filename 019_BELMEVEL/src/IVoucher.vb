Imports System
Imports System.Collections.Generic
Imports S = BELMEVEL.AppSettings

''' <summary>
''' Unlike the master contracts, IVoucher does not inherit IBaseMasterEntity and declares its own
''' Save, Delete and IsValid.
''' </summary>
Public Interface IVoucher

    Property [ChequeNumber]() As String
    Property [RemoteID]() As String
    Property [VCHType]() As String
    Property [VoucherDate]() As Date
    Property [EffectiveDate]() As Date
    Property [VoucherNumber]() As String
    Property [VoucherTypeName]() As String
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
    Sub Save()
    Sub Delete()
    Function IsValid() As Boolean
    ReadOnly Property View() As IVoucherView
    Sub BeginUpdate()
    Sub EndUpdate()
    ReadOnly Property HtMastersNotExist() As Dictionary(Of String, String)
End Interface
