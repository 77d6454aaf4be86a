' Holds one voucher: a large set of header properties, most of which raise PropertyChanged when
' set, plus a collection of accounting lines made on first use. Only the sixteen properties paired
' with columns in HeaderColumns travel outside memory: GetXML and LoadXML write and read them as
' VOUCHER child tags, GetSQL writes them to the Vouchers row, and GetVoucher reads them back
' through SetHeaderValue by reflection. Saving runs Save, then IsValid, then an INSERT when ID is
' 0, then SaveToVouchers, which runs the GetSQL batch that updates the row and replaces every
' saved line; Delete clears the same line tables. Loading wraps the setters in BeginUpdate and
' EndUpdate, so listeners get one blanket notice at the end instead of one per property. Derived
' classes add their own rules, tags and item lines through IsValid, GetUDFAndOtherTags,
' GetStockLinesSQL and LoadStockLines, and GetVoucher recreates that class from the EntityType
' name saved with the row.
Imports System.ComponentModel
Imports BELMEVEL

''' <summary>
''' Marked serializable so the whole voucher, with its field values and the collections it
''' references, can be copied by the runtime serializers. The one exception is the handler list of
''' PropertyChanged. A deserialized copy therefore starts with no listeners, and any form or binding
''' has to subscribe to it again before it hears about changes.
''' </summary>
<Serializable()> _
Public Class Voucher

    Inherits BaseMasterEntity
    Implements IVoucher, INotifyPropertyChanged, IDisposable

#Region "Events"

    ''' <summary>
    ''' Kept out of serialization because the delegates point at listener objects. Serializing them
    ''' would drag those objects into the stream, or make the whole serialization fail when a
    ''' listener's type is not serializable. After deserialization the field is Nothing, which the
    ''' add and raise blocks below both accept.
    ''' </summary>
    <NonSerialized()> _
    Private m_PropertyChangedHandlers As PropertyChangedEventHandler

    ''' <summary>
    ''' Handlers are stored by hand in the field above so that the field can carry the NonSerialized
    ''' attribute. Combine with a Nothing list yields just the new handler. Adding the same handler
    ''' twice makes it run twice per notice. Remove drops its last matching entry, and removing the
    ''' final handler leaves Nothing again.
    ''' </summary>
    Public Custom Event PropertyChanged As PropertyChangedEventHandler Implements IVoucher.PropertyChanged
        AddHandler(ByVal value As PropertyChangedEventHandler)
            m_PropertyChangedHandlers = CType([Delegate].Combine(m_PropertyChangedHandlers, value), PropertyChangedEventHandler)
        End AddHandler
        RemoveHandler(ByVal value As PropertyChangedEventHandler)
            m_PropertyChangedHandlers = CType([Delegate].Remove(m_PropertyChangedHandlers, value), PropertyChangedEventHandler)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            ' The list is Nothing before the first subscription, after every handler has been
            ' removed and after deserialization. In all three cases the notice is skipped instead
            ' of throwing.
            If m_PropertyChangedHandlers IsNot Nothing Then
                m_PropertyChangedHandlers.Invoke(sender, e)
            End If
        End RaiseEvent
    End Event

    ''' <summary>
    ''' The setters call this overload. It goes through the Friend overload, so the BeginUpdate
    ''' check there applies to every property notice raised by this class.
    ''' </summary>
    Protected Sub FirePropertyChanged(ByVal propertyName As String)
        FirePropertyChanged(Me, propertyName)
    End Sub

    'Raise Event, Give cross call to a Frined Class
    Friend Sub FirePropertyChanged(ByVal sender As Object, ByVal propertyName As String)
        ' Listeners always receive this voucher as sender; the sender argument passed in is not
        ' forwarded. Between BeginUpdate and EndUpdate no notice is raised.
        If m_Updating Then Return
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

#End Region

#Region "Variables"

    Protected aBatchAllocations As BatchAllocations
    ''' <summary>
    ''' Created only by GetAccountingAllocations, which also makes this voucher its parent. GetXML
    ''' tests the field for Nothing, so a voucher that never had lines writes no line XML. GetSQL
    ''' goes through the getter first, so when it builds the line SQL the collection always exists,
    ''' even if it is empty.
    ''' </summary>
    Protected aAccountingAllocations As AccountingAllocations
    Protected aInventoryAllocations As InventoryAllocations
    Protected aBillAllocations As BillAllocations
    Protected aBankAllocations As BankAllocations
    Protected Parent_Voucher As Voucher
    Protected Destination_Godown As String


    Private strVoucherTypeAbbr As String


    Public strUDFs As String
    Public strOtherSaveFeatures As String

    'Date of Business Change:- 2005-01-11
    'Description of Business Change:- Copy voucher feature needs to be supported.
    '                                 A different collection is needed to store details of the voucher source
    Public Voucher_SourceView As IVoucherView
    Public Voucher_SourceID As Integer

    Public ID As Integer
    Private Alter_ID As String
    Private strAlteredBy As String
    Private strCreatedBy As String
    Private strRemoteID As String
    Private strVoucherNumber As String

    'Description of Business Change:- 
    '                   -> Added Code for Optimization in Payables and Receivables Module
    Private _IsCompleted As Boolean
    Private _IsDisputed As Boolean
    Private _DisputedNote As String

    'Date of Business Change:- 02-11-2009
    'Description of Business Change:- Using for PaymentInvocie
    Private _IsItemInvoice As Boolean

    ''' <summary>
    ''' Set only by the constructor that takes a view. The View property, GetView and the view-type
    ''' checks read it. When it is Nothing, UseForProcessJournal and the view half of
    ''' UseForExciseTraderInvoice return False.
    ''' </summary>
    Private m_View As IVoucherView

    ''' <summary>
    ''' Removes a voucher's saved lines and their allocations (@p0 VouchersID).
    ''' </summary>
    Private Const DeleteLinesSQL As String = "DELETE FROM AccountingAllocations WHERE VouchersID = @p0; DELETE FROM BillAllocations WHERE VouchersID = @p0; DELETE FROM TaxBillAllocations WHERE VouchersID = @p0; DELETE FROM CategoryAllocations WHERE VouchersID = @p0; DELETE FROM CostCentreAllocation WHERE VouchersID = @p0; DELETE FROM InventoryAllocation WHERE VouchersID = @p0; DELETE FROM BatchSerialNumbers WHERE BatchAllocationsID IN (SELECT BatchAllocationsID FROM BatchAllocations WHERE VouchersID = @p0); DELETE FROM BatchAllocations WHERE VouchersID = @p0"
    ''' <summary>
    ''' True between BeginUpdate and EndUpdate. FirePropertyChanged tests it and drops every notice
    ''' while it is set. It is a plain flag, not a counter, so an inner EndUpdate turns notices back
    ''' on even if an outer BeginUpdate is still in progress.
    ''' </summary>
    Private m_Updating As Boolean

    ''' <summary>
    ''' The columns of the voucher's Vouchers row (also its XML tags) and the properties they hold.
    ''' </summary>
    Private Shared ReadOnly HeaderColumns As String(,) = {{"VoucherTypesID", "VoucherTypeID"}, {"VoucherClassID", "VoucherClassID"}, {"VoucherNumber", "VoucherNumber"}, {"VoucherDate", "VoucherDate"}, {"Reference", "Reference"}, {"Narration", "Narration"}, {"PartyLedgerID", "PartyLedgerID"}, {"PartyName", "PartyName"}, {"Amount", "Amount"}, {"ForexAmount", "ForexAmount"}, {"IsCancelled", "IsCancelled"}, {"IsOptional", "IsOptional"}, {"IsPostDated", "IsPostDated"}, {"EnteredBy", "EnteredBy"}, {"ChequeNumber", "ChequeNumber"}, {"Guid", "Guid"}}
    ' Looks up transaction classes by name (GetVoucherTypeAbbr).
    Private eClass As New SqlTableQuery
    Private m_Action As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Note: This Constructor is reserved for checking into DB only
    ''' </summary>
    ''' <param name="row"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal view As VoucherView, ByVal row As System.Data.DataRow)
        ' Neither argument is stored. A voucher built this way has View Nothing, so the checks
        ' that depend on the view type report False, and its header fields keep their defaults.
        MyBase.New(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The only constructor that keeps a view. Whether UseForProcessJournal or
    ''' UseForExciseTraderInvoice can become True through the view depends on the exact type of the
    ''' object passed in here.
    ''' </summary>
    Public Sub New(ByVal view As VoucherView)
        MyBase.New(Nothing, Nothing)
        Me.m_View = view
    End Sub
    ''' <summary>
    ''' GetVoucher builds vouchers with Activator.CreateInstance, which needs a public parameterless
    ''' constructor. Any derived class named in EntityType must therefore offer one too, or loading
    ''' it throws.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Plain storage: setting it raises no notice. Because it is not listed in HeaderColumns,
    ''' GetXML, GetSQL and GetVoucher neither write nor read it, so it exists only in memory unless
    ''' other code saves it.
    ''' </summary>
    <Description("ExportDetails from VouchersExportDet table (loaded separately)")> _
    <Browsable(True)> _
    Public Property ExportDetails() As ExportDetails

    <Description("ExciseRules from VouchersExcDuty table (loaded separately)")> _
    <Browsable(True)> _
    Public Property ExciseRules() As ExciseRules
    ''' <summary>
    ''' This excise group and NatureOfPurchase compare before storing, so assigning the current
    ''' value raises no notice. String comparison with = treats Nothing and "" as equal. Setting
    ''' ExMfg_LRNo to "" while it is Nothing therefore neither stores "" nor notifies, and the field
    ''' stays Nothing.
    ''' </summary>
    Private _ExMfg_Rule As eExciseRule
    <Description("ExMfg_Rule")> _
    <Browsable(True)> _
    Public Property ExMfg_Rule() As eExciseRule
        Get
            Return _ExMfg_Rule
        End Get
        Set(ByVal value As eExciseRule)
            If _ExMfg_Rule = value Then Exit Property
            _ExMfg_Rule = value
            FirePropertyChanged("ExMfg_Rule")
        End Set
    End Property

    Private _ExMfg_LRNo As String
    <Description("ExMfg_LRNo")> _
    <Browsable(True)> _
    Public Property ExMfg_LRNo() As String
        Get
            Return _ExMfg_LRNo
        End Get
        Set(ByVal value As String)
            If _ExMfg_LRNo = value Then Exit Property
            _ExMfg_LRNo = value
            FirePropertyChanged("ExMfg_LRNo")
        End Set
    End Property

    ''' <summary>
    ''' Dates compare by value, including the time part. Assigning the same date and time again is
    ''' ignored, but a value that differs only in its time of day counts as a change and raises a
    ''' notice.
    ''' </summary>
    Private _ExMfg_LRDate As Date
    <Description("ExMfg_LRDate")> _
    <Browsable(True)> _
    Public Property ExMfg_LRDate() As Date
        Get
            Return _ExMfg_LRDate
        End Get
        Set(ByVal value As Date)
            If _ExMfg_LRDate = value Then Exit Property
            _ExMfg_LRDate = value
            FirePropertyChanged("ExMfg_LRDate")
        End Set
    End Property


    Private _ExMfg_NotificationNoDate As String
    <Description("ExMfg_NotificationNoDate")> _
    <Browsable(True)> _
    Public Property ExMfg_NotificationNoDate() As String
        Get
            Return _ExMfg_NotificationNoDate
        End Get
        Set(ByVal value As String)
            If _ExMfg_NotificationNoDate = value Then Exit Property
            _ExMfg_NotificationNoDate = value
            FirePropertyChanged("ExMfg_NotificationNoDate")
        End Set
    End Property
    Private _ExMfg_DutyAdjustmentType As eExciseDutyAdjustmentType
    <Description("ExMfg_DutyAdjustmentType")> _
    <Browsable(True)> _
    Public Property ExMfg_DutyAdjustmentType() As eExciseDutyAdjustmentType
        Get
            Return _ExMfg_DutyAdjustmentType
        End Get
        Set(ByVal value As eExciseDutyAdjustmentType)
            If _ExMfg_DutyAdjustmentType = value Then Exit Property
            _ExMfg_DutyAdjustmentType = value
            FirePropertyChanged("ExMfg_DutyAdjustmentType")
        End Set
    End Property

    ''' <summary>
    ''' Dim at class level declares a private field. From here on, most setters have no equality
    ''' test, so every assignment raises PropertyChanged, even when the new value equals the old
    ''' one. Bound views may therefore refresh on values that did not change.
    ''' </summary>
    Dim _NameOnReceipt As String
    <Description("Name On Receipt")> _
    <Browsable(True)> _
    Public Property NameOnReceipt() As String
        Get
            Return (_NameOnReceipt)
        End Get
        Set(ByVal Value As String)
            _NameOnReceipt = Value
            FirePropertyChanged("NameOnReceipt")
        End Set
    End Property

    ''' <summary>
    ''' Unlike ChequeNumber, this date is not a HeaderColumns entry, so saving through GetSQL or
    ''' writing through GetXML leaves it out.
    ''' </summary>
    Dim _ChequeDate As Date
    <Description("ChequeDate")> _
    <Browsable(True)> _
    Public Property ChequeDate() As Date
        Get
            Return (_ChequeDate)
        End Get
        Set(ByVal Value As Date)
            _ChequeDate = Value
            FirePropertyChanged("ChequeDate")
        End Set
    End Property

    Dim _CommercialInvoiceDate As Date
    <Description("Commercial Invoice Date")> _
    <Browsable(True)> _
    Public Property CommercialInvoiceDate() As Date
        Get
            Return (_CommercialInvoiceDate)
        End Get
        Set(ByVal Value As Date)
            _CommercialInvoiceDate = Value
            FirePropertyChanged("CommercialInvoiceDate")
        End Set
    End Property

    Private _CommercialInvoiceNo As String
    <Description("Commercial Invoice No")> _
    <Browsable(True)> _
    Public Property CommercialInvoiceNo() As String
        Get
            Return _CommercialInvoiceNo
        End Get
        Set(ByVal value As String)
            _CommercialInvoiceNo = value
            FirePropertyChanged("CommercialInvoiceNo")
        End Set
    End Property

    ''' <summary>
    ''' A separate text value from Guid. Only Guid is a header column, so only Guid is written to
    ''' the Vouchers row and to the XML. This one stays in memory.
    ''' </summary>
    Private _ParentVouchersGUID As String
    <Description("Parent Vouchers GUID")> _
    <Browsable(True)> _
    Public Property ParentVouchersGUID() As String
        Get
            Return _ParentVouchersGUID
        End Get
        Set(ByVal value As String)
            _ParentVouchersGUID = value
            FirePropertyChanged("ParentVouchersGUID")
        End Set
    End Property

    Private _AlteredBy As String
    <Description("AlteredBy")> _
    <Browsable(True)> _
    Public Property AlteredBy() As String
        Get
            Return _AlteredBy
        End Get
        Set(ByVal value As String)
            _AlteredBy = value
            FirePropertyChanged("AlteredBy")
        End Set
    End Property

    ''' <summary>
    ''' An auto-property that starts as Nothing. Nothing in this class creates, saves or reads it,
    ''' so callers must create the dictionary before using it.
    ''' </summary>
    <Description("Custom Objects")> _
    <Browsable(True)> _
    Public Property CustomObjects As CustomObjectDictionary

    <Description("")> _
    <Browsable(True)> _
    Public Property PreviousVoucherDate() As Date Implements IVoucher.PreviousVoucherDate

    <Description("POSCustomer")> _
    <Browsable(True)> _
    Public Property POSCustomer() As String Implements IVoucher.POSCustomer

    ''' <summary>
    ''' True when VoucherTypeID equals the trader-invoice type. Otherwise it is True only when a
    ''' view is present and its runtime type is exactly ExciseAssessableValueView. For example, with
    ''' VoucherTypeID 0 and no view it returns False.
    ''' </summary>
    <Description("Use For Excise TradeInvoice")> _
    <Browsable(True)> _
    Public ReadOnly Property UseForExciseTraderInvoice() As Boolean Implements IVoucher.UseForExciseTraderInvoice
        Get
            'BDUG-25669
            If Me.VoucherTypeID = ExciseTraderInvoiceView.VoucherType Then
                Return True
            ElseIf Me.View Is Nothing = False AndAlso Me.View.GetType Is GetType(ExciseAssessableValueView) Then
                Return True
            End If
            Return False
        End Get
    End Property

    <Description("UseForExciseManufacturing")> _
    <Browsable(True)> _
    Public ReadOnly Property UseForExciseManufacturing() As Boolean Implements IVoucher.UseForExciseManufacturing
        Get
            ' Decided by VoucherTypeID alone. The view plays no part here, unlike the
            ' trader-invoice and process-journal checks.
            If Me.VoucherTypeID = ExciseManufacturingView.VoucherType Then
                Return True
            End If
            Return False
        End Get

    End Property


    ''' <summary>
    ''' Decided by the view alone, with an exact type match. VoucherTypeID is not consulted, so a
    ''' voucher loaded without a view reports False whatever its type ID is.
    ''' </summary>
    Public ReadOnly Property UseForProcessJournal() As Boolean Implements IVoucher.UseForProcessJournal
        Get
            If Me.View Is Nothing = False AndAlso Me.View.GetType Is GetType(ProcessJournalView) Then
                Return True
            End If

            Return False
        End Get
    End Property

    ''' <summary>
    ''' This run of IVoucher auto-properties only stores values. They raise no notices and are not
    ''' HeaderColumns entries. PartyName is the exception: GetXML, GetSQL and GetVoucher do carry
    ''' it.
    ''' </summary>
    <Description("")> _
 <Browsable(True)> _
 Public Property TDSActChallDate() As Date Implements IVoucher.TDSActChallDate

    <Description("")> _
    <Browsable(True)> _
    Public Property TDSChlnType() As String Implements IVoucher.TDSChlnType

    <Description("")> _
    <Browsable(True)> _
    Public Property ApplicableUpto() As Date Implements IVoucher.ApplicableUpto

    <Description("")> _
    <Browsable(True)> _
    Public Property SetOffClaimable() As eSetOffClaimable Implements IVoucher.SetOffClaimable

    <Description("")> _
    <Browsable(True)> _
    Public Property ShippedBy() As String Implements IVoucher.ShippedBy

    <Description("")> _
    <Browsable(True)> _
    Public Property MotorVehicleNo() As String Implements IVoucher.MotorVehicleNo

    'strClassName is used for storing 'Class Name' in ImportVoucher 
    <Description("")> _
    <Browsable(True)> _
    Public Property ClassName() As String Implements IVoucher.ClassName

    <Description("")> _
    <Browsable(True)> _
    Public Property Destination() As String Implements IVoucher.Destination

    <Description("")> _
    <Browsable(True)> _
    Public Property PartyLedgerName() As String Implements IVoucher.PartyLedgerName

    <Description("")> _
    <Browsable(True)> _
    Public Property PartyName() As String Implements IVoucher.PartyName

    <Description("")> _
    <Browsable(True)> _
    Public Property PriceLevel() As String Implements IVoucher.PriceLevel
    ''' <summary>
    ''' Overridable, and also a header column. GetXML, GetSQL and SetHeaderValue reach it by
    ''' reflection on the Voucher type, and a reflected call on an overridable property runs the
    ''' override. A derived class's override is therefore what gets written and loaded.
    ''' </summary>
    <Description("")> _
    <Browsable(True)> _
    Public Overridable Property Reference() As String Implements IVoucher.Reference

    <Description("")> _
    <Browsable(True)> _
    Public Property VCHTDSBankName() As String Implements IVoucher.VCHTDSBankName

    <Description("")> _
    <Browsable(True)> _
    Public Property Buyer() As String Implements IVoucher.Buyer

    <Description("Date time of removal")> _
    <Browsable(True)> _
    Public Property DateTimeofRemoval() As String Implements IVoucher.DateTimeofRemoval

    <Description("Date time of Invoice")> _
    <Browsable(True)> _
    Public Property DateTimeofInvoice() As String Implements IVoucher.DateTimeofInvoice

    <Description("")> _
    <Browsable(True)> _
    Public Property BuyerAddress() As String Implements IVoucher.BuyerAddress

    <Description("")> _
    <Browsable(True)> _
    Public Property BasePartyName() As String Implements IVoucher.BasePartyName

    <Description("")> _
    <Browsable(True)> _
    Public Property STNo() As String Implements IVoucher.STNo

    <Description("")> _
    <Browsable(True)> _
    Public Property FinalDestination() As String Implements IVoucher.FinalDestination

    <Description("")> _
    <Browsable(True)> _
    Public Property OrderRef() As String Implements IVoucher.OrderRef

    <Description("")> _
    <Browsable(True)> _
    Public Property DueDateOfPymt() As String Implements IVoucher.DueDateOfPymt

    <Description("")> _
    <Browsable(True)> _
    Public Property ShipDocumentNo() As String Implements IVoucher.ShipDocumentNo

    ''' <summary>
    ''' The LIST_ properties of this base class all return Nothing. Code that reads them through
    ''' IVoucher must test for Nothing before enumerating, unless a derived class replaces them.
    ''' </summary>
    <Description("Address List from VoucherAddress Table")> _
    <Browsable(True)> _
    Public ReadOnly Property LIST_ADDRESS() As IAddresses Implements IVoucher.LIST_ADDRESS
        Get
            Return Nothing
        End Get
    End Property

    <Description("Buyers Address List from VoucherBuyerAddress Table")> _
    <Browsable(True)> _
    Public ReadOnly Property LIST_BUYERADDRESS() As IBuyerAddresses Implements IVoucher.LIST_BUYERADDRESS
        Get
            Return Nothing
        End Get
    End Property

    <Description("InvoiceDeliveryNotes from VoucherDel table (loaded separately)")> _
    <Browsable(True)> _
    Public ReadOnly Property LIST_INVOICEDELNOTES() As IInvoiceDelNotes Implements IVoucher.LIST_INVOICEDELNOTES
        Get
            Return Nothing
        End Get
    End Property

    <Description("InvoiceOrderList from VoucherOrdDet Table(loaded Separately)")> _
    <Browsable(True)> _
    Public ReadOnly Property LIST_INVOICEORDERLIST() As IInvoiceOrderLists Implements IVoucher.LIST_INVOICEORDERLIST
        Get
            Return Nothing
        End Get
    End Property

    <Description("Invoice Quotation List from Vouchers Quote Table(loaded Seperately)")> _
    <Browsable(True)> _
    Public ReadOnly Property LIST_INVOICEQUOTATIONLIST() As IInvoiceQuotationLists Implements IVoucher.LIST_INVOICEQUOTATIONLIST
        Get
            Return Nothing
        End Get
    End Property

    <Description("Udf List from Vouchers UDFs Table (loaded separately)")> _
    <Browsable(True)> _
    Public ReadOnly Property LISTS_UDF() As IUDFLists Implements IVoucher.LISTS_UDF
        Get
            Return Nothing
        End Get
    End Property

    <Description("OrderTerms List from VouchersOrdTerms Table(loaded separately)")> _
    <Browsable(True)> _
    Public ReadOnly Property LIST_ORDERTERMS() As IOrderTerms Implements IVoucher.LIST_ORDERTERMS
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' The CST form fields notify on every assignment. None of them is a header column, so they are
    ''' not part of the XML or the Vouchers update built here.
    ''' </summary>
    Private _CSTFormIssueType As String
    <Description("Issue Type"), Browsable(True)> _
    Public Property CSTFormIssueType() As String Implements IVoucher.CSTFormIssueType
        Get
            Return _CSTFormIssueType
        End Get
        Set(ByVal value As String)
            _CSTFormIssueType = value
            FirePropertyChanged("CSTFormIssueType")
        End Set
    End Property

    Private _CSTFormIssueNumber As String
    <Description("Issue Number"), Browsable(True)> _
    Public Property CSTFormIssueNumber() As String Implements IVoucher.CSTFormIssueNumber
        Get
            Return _CSTFormIssueNumber
        End Get
        Set(ByVal value As String)
            _CSTFormIssueNumber = value
            FirePropertyChanged("CSTFormIssueNumber")
        End Set
    End Property

    Private _CSTFormIssueDate As Date
    <Description("Issue Date"), Browsable(True)> _
    Public Property CSTFormIssueDate() As Date Implements IVoucher.CSTFormIssueDate
        Get
            Return _CSTFormIssueDate
        End Get
        Set(ByVal value As Date)
            _CSTFormIssueDate = value
            FirePropertyChanged("CSTFormIssueDate")
        End Set
    End Property

    Private _CSTFormRecvType As String
    <Description("Recevice Type"), Browsable(True)> _
    Public Property CSTFormRecvType() As String Implements IVoucher.CSTFormRecvType
        Get
            Return _CSTFormRecvType
        End Get
        Set(ByVal value As String)
            _CSTFormRecvType = value
            FirePropertyChanged("CSTFormRecvType")
        End Set
    End Property

    Private _CSTFormRecvNumber As String
    <Description("Recevice Number"), Browsable(True)> _
    Public Property CSTFormRecvNumber() As String Implements IVoucher.CSTFormRecvNumber
        Get
            Return _CSTFormRecvNumber
        End Get
        Set(ByVal value As String)
            _CSTFormRecvNumber = value
            FirePropertyChanged("CSTFormRecvNumber")
        End Set
    End Property

    Private _CSTFormRecvDate As Date
    <Description("Recevice Date"), Browsable(True)> _
    Public Property CSTFormRecvDate() As Date Implements IVoucher.CSTFormRecvDate
        Get
            Return _CSTFormRecvDate
        End Get
        Set(ByVal value As Date)
            _CSTFormRecvDate = value
            FirePropertyChanged("CSTFormRecvDate")
        End Set
    End Property

#Region "PayRoll"

    Private _VoucherChequeName As String
    <Description("ChequeName"), Browsable(True)> _
    Public Property VoucherChequeName() As String Implements IVoucher.VoucherChequeName
        Get
            Return _VoucherChequeName
        End Get
        Set(ByVal value As String)
            _VoucherChequeName = value
            FirePropertyChanged("VoucherChequeName")
        End Set
    End Property


    Private _VoucherCrossComment As String
    <Description("ChequeCrossComment"), Browsable(True)> _
    Public Property VoucherCrossComment() As String Implements IVoucher.VoucherCrossComment
        Get
            Return _VoucherCrossComment
        End Get
        Set(ByVal value As String)
            _VoucherCrossComment = value
            FirePropertyChanged("VoucherCrossComment")
        End Set
    End Property

    ''' <summary>
    ''' Commission auto-properties. Assigning them raises no notice, so a bound screen does not
    ''' refresh on its own when they change.
    ''' </summary>
    <Description("SalesProforma Ledger"), Browsable(True)> _
    Public Property CommissionLedger() As Integer
    <Description("SalesProforma Rate"), Browsable(True)> _
    Public Property CommissionRate() As Decimal
    <Description("SalesProforma Amount"), Browsable(True)> _
    Public Property CommissionAmount() As Decimal
    <Description("Commission Forex Amount"), Browsable(True)> _
    Public Property CommissionForexAmount() As Decimal

    Private _TraderConsExciseRegNo As String
    <Description("TraderConsExciseRegNo"), Browsable(True)> _
    Public Property TraderConsExciseRegNo() As String
        Get
            Return _TraderConsExciseRegNo
        End Get
        Set(ByVal Value As String)
            _TraderConsExciseRegNo = Value
            FirePropertyChanged("TraderConsExciseRegNo")
        End Set
    End Property

    Private _TraderConsRange As String
    <Description("TraderConsRange"), Browsable(True)> _
    Public Property TraderConsRange() As String
        Get
            Return _TraderConsRange
        End Get
        Set(ByVal Value As String)
            _TraderConsRange = Value
            FirePropertyChanged("TraderConsRange")
        End Set
    End Property

    Private _TraderConsDivision As String
    <Description("TraderConsDivision"), Browsable(True)> _
    Public Property TraderConsDivision() As String
        Get
            Return _TraderConsDivision
        End Get
        Set(ByVal Value As String)
            _TraderConsDivision = Value
            FirePropertyChanged("TraderConsDivision")
        End Set
    End Property

    Private _TraderConsCommissionRate As String
    <Description("TraderConsCommissionRate"), Browsable(True)> _
    Public Property TraderConsCommissionRate() As String
        Get
            Return _TraderConsCommissionRate
        End Get
        Set(ByVal Value As String)
            _TraderConsCommissionRate = Value
            FirePropertyChanged("TraderConsCommissionRate")
        End Set
    End Property

#End Region

    Private _TraderSuppExciseRegNo As String
    <Description("TradeSuppExciseRegNo"), Browsable(True)> _
    Public Property TraderSuppExciseRegNo() As String
        Get
            Return _TraderSuppExciseRegNo
        End Get
        Set(ByVal Value As String)
            _TraderSuppExciseRegNo = Value
            FirePropertyChanged("TraderSuppExciseRegNo")
        End Set
    End Property

    Private _TraderSuppRange As String
    <Description("TradeSuppRange"), Browsable(True)> _
    Public Property TraderSuppRange() As String
        Get
            Return _TraderSuppRange
        End Get
        Set(ByVal Value As String)
            _TraderSuppRange = Value
            FirePropertyChanged("TraderSuppRange")
        End Set
    End Property

    Private _TraderSuppDivision As String
    <Description("TradeSuppDivison"), Browsable(True)> _
    Public Property TraderSuppDivision() As String
        Get
            Return _TraderSuppDivision
        End Get
        Set(ByVal Value As String)
            _TraderSuppDivision = Value
            FirePropertyChanged("TraderSuppDivision")
        End Set
    End Property

    Private _TraderSuppCommissionRate As String
    <Description("TradeSuppCommRate"), Browsable(True)> _
    Public Property TraderSuppCommissionRate() As String
        Get
            Return _TraderSuppCommissionRate
        End Get
        Set(ByVal Value As String)
            _TraderSuppCommissionRate = Value
            FirePropertyChanged("TraderSuppCommissionRate")
        End Set
    End Property

    Private _TraderMfgrExciseRegNo As String
    <Description("TraderMfgrExciseRegNo"), Browsable(True)> _
    Public Property TraderMfgrExciseRegNo() As String
        Get
            Return _TraderMfgrExciseRegNo
        End Get
        Set(ByVal Value As String)
            _TraderMfgrExciseRegNo = Value
            FirePropertyChanged("TraderMfgrExciseRegNo")
        End Set
    End Property

    Private _traderMfgrRange As String
    <Description("TraderMfgrRange"), Browsable(True)> _
    Public Property TraderMfgrRange() As String
        Get
            Return _traderMfgrRange
        End Get
        Set(ByVal Value As String)
            _traderMfgrRange = Value
            FirePropertyChanged("TraderMfgrRange")
        End Set
    End Property

    Private _traderMfgrDivision As String
    <Description("TraderMfgrDivision"), Browsable(True)> _
    Public Property TraderMfgrDivision() As String
        Get
            Return _traderMfgrDivision
        End Get
        Set(ByVal Value As String)
            _traderMfgrDivision = Value
            FirePropertyChanged("TraderMfgrDivision")
        End Set
    End Property

    Private _traderMfgrCommissionRate As String
    <Description("TraderMfgrCommRate"), Browsable(True)> _
    Public Property TraderMfgrCommissionRate() As String
        Get
            Return _traderMfgrCommissionRate
        End Get
        Set(ByVal Value As String)
            _traderMfgrCommissionRate = Value
            FirePropertyChanged("TraderMfgrCommissionRate")
        End Set
    End Property

    Private _traderMfgrName As String
    <Description("Manufacture Name"), Browsable(True)> _
    Public Property TraderMfgrName() As String
        Get
            Return _traderMfgrName
        End Get
        Set(ByVal Value As String)
            _traderMfgrName = Value
            FirePropertyChanged("TraderMfgrName")
        End Set
    End Property
    ''' <summary>
    ''' Keeps the collection reference it is given, so later changes made through either reference
    ''' are seen by both, and raises a notice on every assignment.
    ''' </summary>
    Private _ListTraderMfgrAddress As ITraderMfrAddresses
    <Description("TraderMfrgAddress from TraderMfrDetAddress table(loaded separately)")> _
    <Browsable(True)> _
    Public Property LIST_TRADERMFGRADDRESS() As ITraderMfrAddresses
        Get
            Return _ListTraderMfgrAddress
        End Get
        Set(ByVal Value As ITraderMfrAddresses)
            _ListTraderMfgrAddress = Value
            FirePropertyChanged("LIST_TRADERMFGRADDRESS")
        End Set
    End Property
    Private _TraderMfgrInvoiceNo As String
    <Description("TraderMfgrInvoiceNo"), Browsable(True)> _
    Public Property TraderMfgrInvoiceNo() As String
        Get
            Return _TraderMfgrInvoiceNo
        End Get
        Set(ByVal Value As String)
            _TraderMfgrInvoiceNo = Value
            FirePropertyChanged("TraderMfgrInvoiceNo")
        End Set
    End Property

    Private _TraderMfgrInvoiceDate As Date
    <Description("Manufacture Invoice Date"), Browsable(True)> _
    Public Property TraderMfgrInvoiceDate() As Date
        Get
            Return _TraderMfgrInvoiceDate
        End Get
        Set(ByVal Value As Date)
            _TraderMfgrInvoiceDate = Value
            FirePropertyChanged("TraderMfgrInvoiceDate")
        End Set
    End Property

    Private _TraderConsVATTINNO As String
    <Description("Consignee VAT CST No"), Browsable(True)> _
    Public Property TraderConsVATTINNO() As String
        Get
            Return _TraderConsVATTINNO
        End Get
        Set(ByVal Value As String)
            _TraderConsVATTINNO = Value
            FirePropertyChanged("TraderConsVATTINNO")
        End Set
    End Property

    Private _AutoCostLevel As String
    <Description("AutoCostLevel"), Browsable(True)> _
    Public Property AutoCostLevel() As String
        Get
            Return _AutoCostLevel
        End Get
        Set(ByVal Value As String)
            _AutoCostLevel = Value
            FirePropertyChanged("AutoCostLevel")
        End Set
    End Property

    ''' <summary>
    ''' Like the excise group, it compares first, so assigning the current enum value raises no
    ''' PropertyChanged.
    ''' </summary>
    Private _NatureOfPurchase As eNatureOfPurchase
    <Description("NatureOfPurchase"), Browsable(True)> _
    Public Property NatureOfPurchase() As eNatureOfPurchase
        Get
            Return _NatureOfPurchase
        End Get
        Set(ByVal Value As eNatureOfPurchase)
            If _NatureOfPurchase = Value Then Exit Property
            _NatureOfPurchase = Value
            FirePropertyChanged("NatureOfPurchase")
        End Set
    End Property

    Private _SerialNumInPla As String
    <Description("SerialNumInPla"), Browsable(True)> _
    Public Property SerialNumInPla() As String
        Get
            Return _SerialNumInPla
        End Get
        Set(ByVal Value As String)
            _SerialNumInPla = Value
            FirePropertyChanged("SerialNumInPla")
        End Set
    End Property

    <Description("")> _
    <Browsable(True)> _
    Public Property IsPaymentPeriod() As Boolean Implements IVoucher.IsPaymentPeriod
    Private _TraderConsECCNo As String  'Used in BVCParserISurgE1
    <Description("TradeConsECCNo"), Browsable(True)> _
    Public Property TraderConsECCNo() As String
        Get
            Return _TraderConsECCNo
        End Get
        Set(ByVal value As String)
            _TraderConsECCNo = value
            FirePropertyChanged("TraderConsECCNo")
        End Set
    End Property
    Private _TraderSuppEccNo As String  'Used in BVCParserISurgE1
    <Description("TradeSuppECCNo"), Browsable(True)> _
    Public Property TraderSuppEccNo() As String
        Get
            Return _TraderSuppEccNo
        End Get
        Set(ByVal value As String)
            _TraderSuppEccNo = value
            FirePropertyChanged("TraderSuppEccNo")
        End Set
    End Property
#End Region

#Region "IVoucher READ/WRITE Propeties"

    ''' <summary>
    ''' IsCompleted, IsDisputed, DisputedNote and IsItemInvoice set their fields without raising
    ''' PropertyChanged. Listeners learn of changes to them only through a later blanket notice,
    ''' such as the one EndUpdate sends.
    ''' </summary>
    <Description("IsCompleted")> _
    Public Property IsCompleted() As Boolean Implements IVoucher.IsCompleted
        Get
            Return Me._IsCompleted
        End Get
        Set(ByVal value As Boolean)
            Me._IsCompleted = value
        End Set
    End Property

    <Description("IsDisputed")> _
    Public Property IsDisputed() As Boolean Implements IVoucher.IsDisputed
        Get
            Return Me._IsDisputed
        End Get
        Set(ByVal value As Boolean)
            Me._IsDisputed = value
        End Set
    End Property

    <Description("DisputedNote")> _
    Public Property DisputedNote() As String Implements IVoucher.DisputedNote
        Get
            Return Me._DisputedNote
        End Get
        Set(ByVal value As String)
            Me._DisputedNote = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored field as it stands. VoucherTypeAbbrevation instead works the code out
    ''' from VoucherTypeID each time it is read, so the two can differ.
    ''' </summary>
    Public ReadOnly Property VoucherTypeAbbr() As String Implements IVoucher.VoucherTypeAbbr
        Get
            Return Me.strVoucherTypeAbbr
        End Get
    End Property

    <Description("Use for Pymt Invoice")> _
    Public Property IsItemInvoice() As Boolean Implements IVoucher.IsItemInvoice
        Get
            Return Me._IsItemInvoice
        End Get
        Set(ByVal value As Boolean)
            Me._IsItemInvoice = value
        End Set
    End Property

#End Region

#Region "IBaseTransaction Properties"
    ''' <summary>
    ''' Always reports Default. The setter discards whatever it is given, so an assignment is lost
    ''' and raises no notice.
    ''' </summary>
    Public Property EntryStyle() As eEntryStyle Implements IVoucher.EntryStyle
        Get
            Return eEntryStyle.Default
        End Get
        Set(ByVal Value As eEntryStyle)
            'do nothing for now
        End Set
    End Property

    Public ReadOnly Property View() As IVoucherView Implements IVoucher.View
        Get
            Return m_View
        End Get
    End Property

    ''' <summary>
    ''' Always 0 in this class. Callers reading it through IVoucher get no pending balance from
    ''' here.
    ''' </summary>
    Public ReadOnly Property PendingAmount() As Decimal Implements IVoucher.PendingAmount
        Get
            Return 0
        End Get
    End Property

#End Region

#Region "IEntity Properties"
    ''' <summary>
    ''' Shares the ID field, so setting either one sets both. Save treats ID 0 as a voucher not yet
    ''' inserted, so setting PrimaryKeyID to 0 makes the next Save insert a new Vouchers row.
    ''' </summary>
    Public Property PrimaryKeyID() As Integer Implements IVoucher.PrimaryKeyID
        Get
            Return ID
        End Get
        Set(ByVal Value As Integer)
            ID = Value
        End Set
    End Property

#End Region

#Region "IMasterEntity"

    Private _IsDeclared As Boolean
    <Description("IsDeclared")> _
    <Browsable(True)> _
    Public Property IsCSTDelcaredGoodsSales() As Boolean Implements IVoucher.IsCSTDelcaredGoodsSales
        Get
            Return Me._IsDeclared
        End Get
        Set(ByVal value As Boolean)
            Me._IsDeclared = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only here. Its value comes from m_Action and cannot be changed through this property.
    ''' </summary>
    Public ReadOnly Property Action() As String Implements IVoucher.Action
        Get
            Return m_Action
        End Get
    End Property

    <Browsable(True)> _
    <Description("")> _
    Public Property AlterID() As String Implements IVoucher.AlterID
        Get
            Return Alter_ID
        End Get
        Set(ByVal value As String)
            Alter_ID = value
            FirePropertyChanged("AlterID")
        End Set
    End Property

    Dim PEffectiveDate As Date
    Public Property EffectiveDate() As Date Implements IVoucher.EffectiveDate
        Get
            Return PEffectiveDate
        End Get
        Set(ByVal value As Date)
            PEffectiveDate = value
            FirePropertyChanged("EffectiveDate")
        End Set
    End Property

    ''' <summary>
    ''' A header column, so it is saved and loaded with the voucher, but its setter raises no
    ''' PropertyChanged, unlike most header properties.
    ''' </summary>
    Private m_Guid As String
    <Browsable(True)> _
    <Description("")> _
    Public Property Guid() As String Implements IVoucher.Guid
        Get
            Return m_Guid
        End Get
        Set(ByVal value As String)
            m_Guid = value
        End Set
    End Property

    Private m_IsCancelled As Boolean
    <Browsable(True)> _
    <Description("")> _
    Public Property IsCancelled() As Boolean Implements IVoucher.IsCancelled
        Get
            Return m_IsCancelled
        End Get
        Set(ByVal value As Boolean)
            m_IsCancelled = value
            FirePropertyChanged("IsCancelled")
        End Set
    End Property

    Dim m_IsInvoice As Boolean
    <Browsable(True)> _
    <Description("")> _
    Public Property IsInvoice() As Boolean Implements IVoucher.IsInvoice
        Get
            Return m_IsInvoice
        End Get
        Set(ByVal value As Boolean)
            m_IsInvoice = value
            FirePropertyChanged("IsInvoice")
        End Set
    End Property

    ''' <summary>
    ''' IsOptional and IsPostDated are header columns. In XML they appear as true or false and are
    ''' read back through Convert.ChangeType.
    ''' </summary>
    Dim m_IsOptional As Boolean
    <Browsable(True)> _
    <Description("Determines whether ledger is optional or not.")> _
    Public Property IsOptional() As Boolean Implements IVoucher.IsOptional
        Get
            Return m_IsOptional
        End Get
        Set(ByVal value As Boolean)
            m_IsOptional = value
            FirePropertyChanged("IsOptional")
        End Set
    End Property
    Dim _IsPostDated As Boolean
    <Browsable(True)> _
    <Description("Determines whether voucher is Post Dated or not.")> _
    Public Property IsPostDated() As Boolean Implements IVoucher.IsPostDated
        Get
            Return _IsPostDated
        End Get
        Set(ByVal value As Boolean)
            _IsPostDated = value
            FirePropertyChanged("IsPostDated")
        End Set
    End Property

    Private _Narration As String
    <Description("")> _
    <Browsable(True)> _
    Public Property Narration() As String Implements IVoucher.Narration
        Get
            Return _Narration
        End Get
        Set(ByVal value As String)
            _Narration = value
            FirePropertyChanged("Narration")
        End Set
    End Property

    'description the computer's name from where the voucher is entered.
    ''' <summary>
    ''' Indicates the RemoteID of the Voucher 
    ''' </summary>
    ''' <value>String</value>
    <Browsable(False)> _
    <Description("")> _
    Public Property RemoteID() As String Implements IVoucher.RemoteID
        Get
            Return strRemoteID
        End Get
        Set(ByVal value As String)
            strRemoteID = value
            FirePropertyChanged("RemoteID")
        End Set
    End Property

    Dim m_UseForGainLoss As Boolean
    ''' <summary>
    ''' Gets or sets a value that indicates whether the voucher is for gain/loss or not
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <remarks>Default value is False</remarks>
    <Browsable(True)> _
    <Description("")> _
    Public Property UseForGainLoss() As Boolean Implements IVoucher.UseForGainLoss
        Get
            Return m_UseForGainLoss
        End Get
        Set(ByVal value As Boolean)
            m_UseForGainLoss = value
            FirePropertyChanged("UseForGainLoss")
        End Set
    End Property

    Dim m_UseTrackingNumber As Boolean
    <Browsable(True)> _
    <Description("Determines whether this voucher class uses tracking number or not.")> _
    Public Property UseTrackingNumber() As Boolean Implements IVoucher.UseTrackingNumber
        Get
            Return m_UseTrackingNumber
        End Get
        Set(ByVal value As Boolean)
            m_UseTrackingNumber = value
            FirePropertyChanged("UseTrackingNumber")
        End Set
    End Property

    Dim m_VCHType As String
    <Browsable(True)> _
    <Description("")> _
    Public Property VCHType() As String Implements IVoucher.VCHType
        Get
            Return m_VCHType
        End Get
        Set(ByVal value As String)
            m_VCHType = value
            FirePropertyChanged("VCHType")
        End Set
    End Property

    ''' <summary>
    ''' The header VoucherDate. It is separate from VouchersDate, which only the manufacturing-order
    ''' constructor fills; that constructor does not set this one.
    ''' </summary>
    Dim m_VoucherDate As Date
    <Browsable(True)> _
    <Description("")> _
    Public Property VoucherDate() As Date Implements IVoucher.VoucherDate
        Get
            Return m_VoucherDate
        End Get
        Set(ByVal value As Date)
            m_VoucherDate = value
            FirePropertyChanged("VoucherDate")
        End Set
    End Property

    ''' <summary>
    ''' A header column. It raises a notice even when it is set to the same number again.
    ''' </summary>
    Public Property VoucherNumber() As String Implements IVoucher.VoucherNumber
        Get
            Return strVoucherNumber
        End Get
        Set(ByVal value As String)
            strVoucherNumber = value
            FirePropertyChanged("VoucherNumber")
        End Set
    End Property


    'Before changing any code in VoucherTypeName please check the change index: 20051814-0208
    'As this code is related to Function GetLastSavedInvoice()
    Dim m_VoucherTypeName As String
    ''' <summary>
    ''' The type name is not a header column, only VoucherTypeID is. After GetVoucher this name
    ''' keeps its default, Nothing, unless a derived class fills it.
    ''' </summary>
    Public Property VoucherTypeName() As String Implements IVoucher.VoucherTypeName
        Get
            Return (m_VoucherTypeName)
        End Get
        Set(ByVal value As String)
            m_VoucherTypeName = value
            FirePropertyChanged("VoucherTypeName")
        End Set
    End Property

    Dim m_EnteredBy As String
    <Browsable(True)> _
    <Description("")> _
    Public Property EnteredBy() As String Implements IVoucher.EnteredBy
        Get
            Return m_EnteredBy
        End Get
        Set(ByVal Value As String)
            m_EnteredBy = Value
            FirePropertyChanged("EnteredBy")
        End Set
    End Property


    Dim m_ReconcileDate As String
    <Browsable(True)> _
    <Description("")> _
    Public Property ReconcileDate() As String Implements IVoucher.ReconcileDate
        Get
            Return m_ReconcileDate
        End Get
        Set(ByVal value As String)
            m_ReconcileDate = value
            FirePropertyChanged("ReconcileDate")
        End Set
    End Property

    Dim m_CmpAnnexureNo As String
    <Browsable(True)> _
    <Description("")> _
    Public Property CmpAnnexureNo() As String Implements IVoucher.CmpAnnexureNo
        Get
            Return m_CmpAnnexureNo
        End Get
        Set(ByVal value As String)
            m_CmpAnnexureNo = value
            FirePropertyChanged("CmpAnnexureNo")
        End Set
    End Property


    Dim m_CmpTypeOfReturn As String
    <Browsable(True)> _
    <Description("")> _
    Public Property CmpTypeOfReturn() As String Implements IVoucher.CmpTypeOfReturn
        Get
            Return m_CmpTypeOfReturn
        End Get
        Set(ByVal value As String)
            m_CmpTypeOfReturn = value
            FirePropertyChanged("CmpTypeOfReturn")
        End Set
    End Property

    ''' <summary>
    ''' The currency properties and the conversion ratio notify on every set. None of them is saved
    ''' by GetSQL or written by GetXML.
    ''' </summary>
    Dim m_CurrencyOne As Integer
    <Browsable(True)> _
    <Description("Indicates the Currency One of the Voucher")> _
    Public Property CurrencyOne() As Integer Implements IVoucher.CurrencyOne
        Get
            Return m_CurrencyOne
        End Get
        Set(ByVal Value As Integer)
            m_CurrencyOne = Value
            FirePropertyChanged("CurrencyOne")
        End Set
    End Property

    Dim m_CurrencyTwo As Integer
    <Browsable(True)> _
    <Description("Indicates the Currency Two of the Voucher")> _
    Public Property CurrencyTwo() As Integer Implements IVoucher.CurrencyTwo
        Get
            Return m_CurrencyTwo
        End Get
        Set(ByVal Value As Integer)
            m_CurrencyTwo = Value
            FirePropertyChanged("CurrencyTwo")
        End Set
    End Property


    Dim m_CurrencyOneAmount As Decimal
    <Browsable(True)> _
    <Description("Indicates the  Currency One Amount field of Vouchers table in Voucher")> _
    Public Property CurrencyOneAmount() As Decimal Implements IVoucher.CurrencyOneAmount
        Get
            Return m_CurrencyOneAmount
        End Get
        Set(ByVal Value As Decimal)
            m_CurrencyOneAmount = Value
            FirePropertyChanged("CurrencyOneAmount")
        End Set
    End Property

    Dim m_CurrencyTwoAmount As Decimal
    <Browsable(True)> _
    <Description("Indicates the Currency Two Amount of the voucher")> _
    Public Property CurrencyTwoAmount() As Decimal Implements IVoucher.CurrencyTwoAmount
        Get
            Return m_CurrencyTwoAmount
        End Get
        Set(ByVal Value As Decimal)
            m_CurrencyTwoAmount = Value
            FirePropertyChanged("CurrencyTwoAmount")
        End Set
    End Property


    Dim m_ConversionRatio As Decimal
    <Browsable(True)> _
    <Description("Indicates the Conversion Ration of Vouchers table in Voucher ")> _
    Public Property ConversionRatio() As Decimal Implements IVoucher.ConversionRatio
        Get
            Return m_ConversionRatio
        End Get
        Set(ByVal Value As Decimal)
            m_ConversionRatio = Value
            FirePropertyChanged("ConversionRatio")
        End Set
    End Property


    Dim m_IsMemorized As Boolean
    <Browsable(True)> _
    <Description("")> _
    Public Property IsMemorized() As Boolean Implements IVoucher.IsMemorized
        Get
            Return m_IsMemorized
        End Get
        Set(ByVal value As Boolean)
            m_IsMemorized = value
            FirePropertyChanged("IsMemorized")
        End Set
    End Property

    Dim m_DocumentName As String
    <Browsable(True)> _
    <Description("")> _
    Public Property DocumentName() As String Implements IVoucher.DocumentName
        Get
            Return m_DocumentName
        End Get
        Set(ByVal Value As String)
            m_DocumentName = Value
            FirePropertyChanged("DocumentName")
        End Set
    End Property

    Dim m_HowOften As String
    <Browsable(True)> _
    <Description("")> _
    Public Property HowOften() As String Implements IVoucher.HowOften
        Get
            Return m_HowOften
        End Get
        Set(ByVal Value As String)
            m_HowOften = Value
            FirePropertyChanged("HowOften")
        End Set
    End Property

    Dim m_RemindMe As Boolean
    <Browsable(True)> _
    <Description("")> _
    Public Property RemindMe() As Boolean Implements IVoucher.RemindMe
        Get
            Return m_RemindMe
        End Get
        Set(ByVal Value As Boolean)
            m_RemindMe = Value
            FirePropertyChanged("RemindMe")
        End Set
    End Property

    Dim m_StartDate As Date
    <Browsable(True)> _
    <Description("")> _
    Public Property StartDate() As Date Implements IVoucher.StartDate
        Get
            Return m_StartDate
        End Get
        Set(ByVal Value As Date)
            m_StartDate = Value
            FirePropertyChanged("StartDate")
        End Set
    End Property

    Dim m_ForJobCosting As Boolean
    Public Property ForJobCosting() As Boolean Implements IVoucher.ForJobCosting
        Get
            Return m_ForJobCosting
        End Get
        Set(ByVal value As Boolean)
            m_ForJobCosting = value
            FirePropertyChanged("ForJobCosting")
        End Set
    End Property

    Private m_IsAudited As Boolean
    Public Property IsAudited() As Boolean Implements IVoucher.IsAudited
        Get
            Return m_IsAudited
        End Get
        Set(ByVal value As Boolean)
            m_IsAudited = value
            FirePropertyChanged("IsAudited")
        End Set
    End Property

#End Region

#Region "IBaseVouchers Properties"
    ''' <summary>
    ''' A header column. GetXML writes it in invariant format, for example 1250.5 becomes
    ''' &lt;Amount&gt;1250.5&lt;/Amount&gt;, and LoadXML reads it back with the invariant culture,
    ''' giving 1250.5 again.
    ''' </summary>
    Private monAmount As Decimal 'amount of the transaction Changed to add Voucher Views renderer 
    Public Property Amount() As Decimal Implements IVoucher.Amount
        Get
            Return monAmount
        End Get
        Set(ByVal value As Decimal)
            monAmount = value
            FirePropertyChanged("Amount")
        End Set
    End Property

    ''' <summary>
    ''' ForexAmount is the other amount header column and takes the same invariant-format path
    ''' through GetXML, LoadXML and GetSQL.
    ''' </summary>
    Private mForex As Decimal
    Public Property ForexAmount() As Decimal Implements IVoucher.ForexAmount
        Get
            Return mForex
        End Get
        Set(ByVal value As Decimal)
            mForex = value
            FirePropertyChanged("ForexAmount")
        End Set
    End Property

    Private mHasForex As Boolean
    Public Property HasForex() As Boolean Implements IVoucher.HasForex
        Get
            Return mHasForex
        End Get
        Set(ByVal value As Boolean)
            mHasForex = value
            FirePropertyChanged("HasForex")
        End Set
    End Property

    ''' <summary>
    ''' An auto-property: no notice and not persisted here.
    ''' </summary>
    Public Property Sequence() As Decimal Implements IVoucher.Sequence

    Private mDiffActualQty As Boolean

    Public Property DiffActualQty() As Boolean Implements IVoucher.DiffActualQty
        Get
            Return mDiffActualQty
        End Get
        Set(ByVal value As Boolean)
            mDiffActualQty = value
            FirePropertyChanged("DiffActualQty")
        End Set
    End Property
#End Region

#Region "ILedgerEntry Properties"
    Private mUseForCompound As Boolean
    Public Property UseForCompound() As Boolean Implements IVoucher.UseForCompound
        Get
            Return mUseForCompound
        End Get
        Set(ByVal value As Boolean)
            mUseForCompound = value
            FirePropertyChanged("UseForCompound")
        End Set
    End Property

    Private mFBTFromDate As Date
    Public Property FBTFromDate() As Date Implements IVoucher.FBTFromDate
        Get
            Return mFBTFromDate
        End Get
        Set(ByVal value As Date)
            mFBTFromDate = value
            FirePropertyChanged("FBTFromDate")
        End Set
    End Property

    Private mFBTPaymentType As String
    Public Property FBTPaymentType() As String Implements IVoucher.FBTPaymentType
        Get
            Return mFBTPaymentType
        End Get
        Set(ByVal value As String)
            mFBTPaymentType = value
            FirePropertyChanged("FBTPaymentType")
        End Set
    End Property

    Private mFBTToDate As Date
    Public Property FBTToDate() As Date Implements IVoucher.FBTToDate
        Get
            Return mFBTToDate
        End Get
        Set(ByVal value As Date)
            mFBTToDate = value
            FirePropertyChanged("FBTToDate")
        End Set
    End Property

    Private mFBTLedgerID As Integer
    Public Property FBTLedgerID() As Integer Implements IVoucher.FBTLedgerID
        Get
            Return mFBTLedgerID
        End Get
        Set(ByVal value As Integer)
            mFBTLedgerID = value
            FirePropertyChanged("FBTLedgerID")
        End Set
    End Property

#End Region

#Region "Miscellaneous Properties"
    ''' <summary>
    ''' Always Nothing in this class, so callers must check for Nothing before looking anything up
    ''' in it.
    ''' </summary>
    Public ReadOnly Property HtMastersNotExist() As Dictionary(Of String, String) Implements IVoucher.HtMastersNotExist
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only tells designers and property grids which value counts as the default. It
    ''' does not set anything. The property starts False because that is the default of Boolean.
    ''' </summary>
    <DefaultValue(False)> _
    Public Property IsSingleEntryMode() As Boolean Implements IVoucher.IsSingleEntryMode

    <DefaultValue(False)> _
    Public Property IsAutoEntry() As Boolean Implements IVoucher.IsAutoEntry


    Private _ProjectID As Integer
    ''' <summary>
    ''' Like the attribute above, DefaultValue(0) only informs designers. The field starts at 0
    ''' because that is the default of Integer.
    ''' </summary>
    <DefaultValue(0)> _
    Public Property ProjectID() As Integer Implements IVoucher.ProjectID
        Get
            Return Me._ProjectID
        End Get
        Set(ByVal Value As Integer)
            Me._ProjectID = Value
            FirePropertyChanged("ProjectID")
        End Set
    End Property

    Private _EnteredOn As Date
    Public Property EnteredOn() As Date Implements IVoucher.EnteredOn
        Get
            Return Me._EnteredOn
        End Get
        Set(ByVal value As Date)
            Me._EnteredOn = value
            FirePropertyChanged("EnteredOn")
        End Set
    End Property


    ''' <summary>
    ''' A header column, so its value reaches both the Vouchers row and the XML.
    ''' </summary>
    Private _ChequeNumber As String
    Public Property ChequeNumber() As String Implements IVoucher.ChequeNumber
        Get
            Return Me._ChequeNumber
        End Get
        Set(ByVal value As String)
            Me._ChequeNumber = value
            FirePropertyChanged("ChequeNumber")
        End Set
    End Property

    ''' <summary>
    ''' VoucherClassID, PartyLedgerID and VoucherTypeID are header columns, and PriceListID is not.
    ''' VoucherTypeID also feeds the INSERT in Save, VoucherTypeAbbrevation and the excise checks.
    ''' </summary>
    Public Property PriceListID() As Integer
    Public Property VoucherClassID() As Integer Implements IVoucher.VoucherClassID
    Public Property PartyLedgerID() As Integer
    Public Property VoucherTypeID() As Integer Implements IVoucher.VoucherTypeID

#End Region

#Region "IVocuher Properties"
    Public Property DestinationGodownID() As Integer Implements IVoucher.DestinationGodownID
    Public Property CostCentreClassID() As Integer Implements IVoucher.CostCentreClassID
    Public Property ProcessStatus() As eProcessStatus Implements IVoucher.ProcessStatus

    ''' <summary>
    ''' The manufacturing-order constructor sets Status from the order row. It raises a notice,
    ''' although no listener can be attached yet while the constructor runs.
    ''' </summary>
    Private _Status As eStatus
    Public Property Status() As eStatus Implements IVoucher.Status
        Get
            Return _Status
        End Get
        Set(ByVal value As eStatus)
            _Status = value
            FirePropertyChanged("Status")
        End Set
    End Property
    Public Property SequenceID() As Integer Implements IVoucher.SequenceID

    'Add code to handle the manufacturing order if it is set on the voucher.
    Private _ManufacturingOrderNo As String
    Public Property ManufacturingOrderNo() As String Implements IVoucher.ManufacturingOrderNo
        Get
            Return _ManufacturingOrderNo
        End Get
        Set(ByVal value As String)
            _ManufacturingOrderNo = value
            FirePropertyChanged("ManufacturingOrderNo")
        End Set
    End Property
    Private _ListManufacturingOrderDetails As IManufacturingOrderDetails
    Public Property LIST_MANUFACTURINGORDERDETAILS() As IManufacturingOrderDetails Implements IVoucher.LIST_MANUFACTURINGORDERDETAILS
        Get
            Return _ListManufacturingOrderDetails
        End Get
        Set(ByVal value As IManufacturingOrderDetails)
            _ListManufacturingOrderDetails = value
            FirePropertyChanged("LIST_MANUFACTURINGORDERDETAILS")
        End Set
    End Property

    Public ReadOnly Property LIST_MANUFACTURINGORDERATTACHMENTDETAILS() As IManufacturingOrderAttachmentDetails Implements IVoucher.LIST_MANUFACTURINGORDERATTACHMENTDETAILS
        Get
            Return Nothing
        End Get

    End Property
    ''' <summary>
    ''' Commission-booked and additional-expense amounts are plain fields behind properties with no
    ''' notice and no persistence in this class.
    ''' </summary>
    Dim _commissionBookedAmount As Decimal
    Public Property CommissionBookedAmount() As Decimal Implements IVoucher.CommissionBookedAmount
        Get
            Return _commissionBookedAmount
        End Get
        Set(ByVal value As Decimal)
            _commissionBookedAmount = value
        End Set
    End Property
    Dim _commissionBookedForexAmount As Decimal
    Public Property CommissionBookedForexAmount() As Decimal Implements IVoucher.CommissionBookedForexAmount
        Get
            Return _commissionBookedForexAmount
        End Get
        Set(ByVal value As Decimal)
            _commissionBookedForexAmount = value
        End Set
    End Property

    ''' <summary>
    ''' Third-currency auto-properties. They only store values and raise no notices.
    ''' </summary>
    Public Property CurrencyThree() As Integer Implements IVoucher.CurrencyThree
    Public Property CurrencyThreeAmount() As Decimal Implements IVoucher.CurrencyThreeAmount
    Public Property CurrencyThreeForexAmount() As Decimal Implements IVoucher.CurrencyThreeForexAmount
    Public Property HasThirdCurrencyForex() As Boolean Implements IVoucher.HasThirdCurrencyForex
    Public Property ThirdCurrencyConversionRation() As Decimal Implements IVoucher.ThirdCurrencyConversionRation
    Dim _additionalExpenseAmount As Decimal
    Public Property AddlExpenseAmount() As Decimal Implements IVoucher.AddlExpenseAmount
        Get
            Return _additionalExpenseAmount
        End Get
        Set(ByVal value As Decimal)
            _additionalExpenseAmount = value
        End Set
    End Property
    Dim _additionalExpenseForexAmount As Decimal
    Public Property AddlExpenseForexAmount() As Decimal Implements IVoucher.AddlExpenseForexAmount
        Get
            Return _additionalExpenseForexAmount
        End Get
        Set(ByVal value As Decimal)
            _additionalExpenseForexAmount = value
        End Set
    End Property
#End Region

#Region "Methods"

#Region "NameProperties"

    ''' <summary>
    ''' Private number-part properties. They raise notices under their own names, but they are
    ''' private, so outside code can only see those names through the event.
    ''' </summary>
    Private _Prefix As String
    Private Property Prefix() As String
        Get
            Return _Prefix
        End Get
        Set(ByVal value As String)
            _Prefix = value
            FirePropertyChanged("Prefix")
        End Set
    End Property

    Private _PadLeft As String
    Private Property PadLeft() As String
        Get
            Return _PadLeft
        End Get
        Set(ByVal value As String)
            _PadLeft = value
            FirePropertyChanged("PadLeft")
        End Set
    End Property

    Private _VoucherNo As Decimal
    Private Property VoucherNo() As Decimal
        Get
            Return _VoucherNo
        End Get
        Set(ByVal value As Decimal)
            _VoucherNo = value

            FirePropertyChanged("VoucherNo")
        End Set
    End Property

    Private _Suffix As String
    Private Property Suffix() As String
        Get
            Return _Suffix
        End Get
        Set(ByVal value As String)
            _Suffix = value
            FirePropertyChanged("Suffix")
        End Set
    End Property
#End Region

#Region "Methods"

    ''' <summary>
    ''' The voucher as a VOUCHER element: its header values (tags named as the Vouchers columns),
    ''' its accounting lines, then the UDF and other tags.
    ''' </summary>
    Public Overrides Function GetXML() As String Implements IVoucher.GetXML
        ' Built as text: the opening tag, then one child per header property that is not Nothing.
        ' Value types such as Amount, IsCancelled or VoucherDate are always written, even at their
        ' default. A string that is Nothing is left out entirely, so after LoadXML it stays
        ' Nothing, while "" is written as an empty element and comes back as "".
        Dim sb As New System.Text.StringBuilder("<VOUCHER>")
        For i As Integer = 0 To HeaderColumns.GetUpperBound(0)
            Dim value As Object = GetType(Voucher).GetProperty(HeaderColumns(i, 1)).GetValue(Me, Nothing)
            ' XElement escapes the text and formats typed values in XML form. For example,
            ' Narration "A & B" becomes <Narration>A &amp; B</Narration>, and dates and decimals
            ' come out culture-independent, which SetHeaderValue can parse back.
            If value IsNot Nothing Then sb.Append(New System.Xml.Linq.XElement(HeaderColumns(i, 0), value).ToString())
        Next
        ' Reads the field directly instead of calling GetAccountingAllocations, so a voucher with
        ' no lines writes none and no empty collection gets created just for this.
        If aAccountingAllocations IsNot Nothing Then sb.Append(aAccountingAllocations.GetXML())
        ' The base hook returns Nothing, and appending a Nothing string to a StringBuilder adds
        ' nothing. Only derived classes that override the hook contribute tags here.
        sb.Append(GetUDFAndOtherTags())
        Return sb.Append("</VOUCHER>").ToString()
    End Function

    ''' <summary>
    ''' Reads a VOUCHER element written by GetXML: header values, and each accounting line added
    ''' to the voucher's lines. False when a line does not load.
    ''' </summary>
    Public Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean Implements IVoucher.LoadXML
        ' Only element children of the given node are visited, so text and comments between tags
        ' are skipped. Their order is kept, so lines are added in document order.
        Dim itr As System.Xml.XPath.XPathNodeIterator = nav.SelectChildren(System.Xml.XPath.XPathNodeType.Element)
        ' Notices are held back so that each SetHeaderValue and each added line does not fire its
        ' own event. Listeners get the single blanket notice from EndUpdate.
        BeginUpdate()
        Try
            While itr.MoveNext()
                If itr.Current.Name = AccountingAllocation.DefaultTagName Then
                    Dim aa As New AccountingAllocation
                    ' Returning from inside Try still runs Finally, so EndUpdate fires. Header
                    ' values and lines read before the failing line stay on the voucher.
                    If Not aa.LoadXML(itr.Current, nsmgr) Then Return False
                    ' Lines are appended through the getter, which sets this voucher as their
                    ' parent. Loading into a voucher that already holds lines adds to them rather
                    ' than replacing them.
                    GetAccountingAllocations().Add(aa)
                Else
                    ' Unknown tags are ignored. A tag whose text does not convert to its
                    ' property's type makes ChangeType throw, and the exception leaves this method
                    ' after Finally has run EndUpdate.
                    For i As Integer = 0 To HeaderColumns.GetUpperBound(0)
                        If HeaderColumns(i, 0) = itr.Current.Name Then SetHeaderValue(HeaderColumns(i, 1), itr.Current.Value)
                    Next
                End If
            End While
        Finally
            EndUpdate()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The saved voucher with that ID, as the class it was saved as, with its accounting lines;
    ''' Nothing when there is no such voucher.
    ''' </summary>
    Public Shared Function GetVoucher(ByVal id As Integer) As Voucher
        ' The same parameter dictionary serves both queries, so the header and its lines are read
        ' for the same VouchersID.
        Dim key As New Dictionary(Of String, Object) From {{"@VouchersID", id}}
        ' SELECT * lets the loop below read each header column by the name listed in
        ' HeaderColumns. A column removed from the table would make that indexing throw.
        Dim header As DataTable = TPLUSPLUS.DB.FillDataSet("SELECT * FROM Vouchers WHERE VouchersID = @VouchersID", key).Tables(0)
        If header.Rows.Count = 0 Then Return Nothing
        ' EntityType holds the class name that GetSQL stored through Me.GetType().Name, and it is
        ' joined with the namespace of Voucher. For example, a row saved from a plain Voucher
        ' holds "Voucher" and resolves back to Voucher. A name that is not found in this assembly
        ' gives Nothing.
        Dim entityType As Type = GetType(Voucher).Assembly.GetType(GetType(Voucher).Namespace & "." & Convert.ToString(header.Rows(0)("EntityType")))
        ' Falls back to Voucher when the type was not found. A type that is found but does not
        ' derive from Voucher makes the cast throw, and so does one without a public parameterless
        ' constructor.
        Dim v As Voucher = CType(Activator.CreateInstance(If(entityType, GetType(Voucher))), Voucher)
        ' Setters stay quiet for the whole load, and ID is set first so that LoadAllocations and
        ' LoadStockLines can rely on it.
        v.BeginUpdate()
        v.ID = id
        For i As Integer = 0 To HeaderColumns.GetUpperBound(0)
            ' A NULL column is skipped and its property keeps its default. Any other value is
            ' converted by SetHeaderValue to the property's type.
            If Not IsDBNull(header.Rows(0)(HeaderColumns(i, 0))) Then v.SetHeaderValue(HeaderColumns(i, 1), header.Rows(0)(HeaderColumns(i, 0)))
        Next
        ' Lines come back in ascending AccountingAllocationsID order, so the list order is the
        ' same on every load.
        For Each line As DataRow In TPLUSPLUS.DB.FillDataSet("SELECT * FROM AccountingAllocations WHERE VouchersID = @VouchersID ORDER BY AccountingAllocationsID", key).Tables(0).Rows
            Dim aa As New AccountingAllocation
            ' These columns are converted without the DBNull test the header gets. A NULL in ID,
            ' LedgerID, Amount, DeemedPositive or IsNormalCalculationSet makes the conversion
            ' throw, and the load stops there.
            aa.ID = CInt(line("ID"))
            aa.LedgerID = CInt(line("LedgerID"))
            aa.Amount = CDec(line("Amount"))
            aa.IsDeemedPositive = CBool(line("DeemedPositive"))
            aa.IsNormalCalculationSet = CBool(line("IsNormalCalculationSet"))
            ' Each line receives the voucher's ID, not its own line ID.
            aa.LoadAllocations(id)
            ' Added through the getter, so the first line also creates the collection and makes v
            ' its parent.
            v.GetAccountingAllocations().Add(aa)
        Next
        ' Runs while notices are still held back, so item lines that a derived class reads here
        ' reach listeners only through the EndUpdate notice.
        v.LoadStockLines(id)
        v.EndUpdate()
        Return v
    End Function

    ''' <summary>
    ''' Sets a header property from a stored value (a database value or XML text, read with the
    ''' invariant culture).
    ''' </summary>
    Private Sub SetHeaderValue(ByVal propertyName As String, ByVal value As Object)
        ' Looks the property up on Voucher by name. A name that matches no public property gives
        ' Nothing, and the SetValue call on it throws NullReferenceException.
        Dim p As Reflection.PropertyInfo = GetType(Voucher).GetProperty(propertyName)
        ' Invariant culture makes XML text and database values convert the same way on any
        ' machine. For example, "12.50" becomes 12.5D for Amount, "true" becomes True for
        ' IsCancelled, and "7" becomes 7 for VoucherTypeID.
        p.SetValue(Me, Convert.ChangeType(value, p.PropertyType, Globalization.CultureInfo.InvariantCulture), Nothing)
    End Sub

    ''' <summary>
    ''' The voucher's accounting lines, made (empty, belonging to this voucher) on first use.
    ''' </summary>
    Friend Function GetAccountingAllocations() As AccountingAllocations
        ' Made on first use and linked back to this voucher, so later callers all share the same
        ' collection.
        If aAccountingAllocations Is Nothing Then
            aAccountingAllocations = New AccountingAllocations
            aAccountingAllocations.ParentVoucher = Me
        End If
        Return aAccountingAllocations
    End Function

    ''' <summary>
    ''' Derived classes return extra XML here. It is appended after the accounting lines and before
    ''' the closing VOUCHER tag.
    ''' </summary>
    Protected Overridable Function GetUDFAndOtherTags() As String
        Return Nothing
    End Function

    'Save the Data, Basically Make Modifications in the Database
    ''' <summary>
    ''' Throws ApplicationException (the first error) when IsValid refuses the voucher. A new
    ''' voucher first gets its Vouchers row and ID; the header and its lines are then written in
    ''' one transaction (SaveToVouchers), the lines replacing those saved before.
    ''' </summary>
    Public Overrides Sub Save() Implements IVoucher.Save
        ' Validation comes before any database work, so a refused voucher gets no ID and no row.
        If Not IsValid() Then Throw New ApplicationException(GetFirstError())
        ' ID 0 means not yet saved. The INSERT writes only VoucherTypesID, and SCOPE_IDENTITY
        ' returns the new key as a decimal, which CInt turns into the ID. The later UPDATE in
        ' GetSQL fills in the rest of the row.
        If ID = 0 Then ID = CInt(TPLUSPLUS.DB.ExecuteScalar("INSERT INTO Vouchers (VoucherTypesID) VALUES (@VoucherTypesID); SELECT SCOPE_IDENTITY()", New Dictionary(Of String, Object) From {{"@VoucherTypesID", VoucherTypeID}}))
        ' By now ID is non-zero, so the WHERE VouchersID = @p0 in GetSQL targets the row just
        ' inserted or the one already saved.
        If Not SaveToVouchers() Then Throw New ApplicationException("The voucher could not be saved.")
    End Sub

    ''' <summary>
    ''' Removes the voucher and its lines from the database; ApplicationException when that fails.
    ''' </summary>
    <Description("")> _
Public Overrides Sub Delete() Implements IVoucher.Delete
        ' Kept for Restore Deleted Data before it goes.
        Global.BELMEVEL.DeletedRecords.KeepVoucher(ID)
        ' KeepVoucher is called before this, while the rows still exist.
        If Not InternalDelete(False) Then Throw New ApplicationException("The voucher could not be deleted.")
    End Sub

#Region "Begin Update and End Update"

    ''' <summary>
    ''' Holds back change notices while many properties are set (loading).
    ''' </summary>
    Public Sub BeginUpdate() Implements IVoucher.BeginUpdate
        ' Only the flag changes. Every property keeps the value it is given; just the notices are
        ' dropped until EndUpdate.
        m_Updating = True
    End Sub

    ''' <summary>
    ''' Ends BeginUpdate with one notice that every property may have changed.
    ''' </summary>
    Public Sub EndUpdate() Implements IVoucher.EndUpdate
        m_Updating = False
        ' The flag is cleared first, because otherwise this notice would be dropped too.
        FirePropertyChanged(String.Empty)
    End Sub
#End Region

    ''' <summary>
    ''' Maps a voucher type ID to its short code, or to "" when the ID is not listed. The label
    ''' overload ends here for any name it does not list itself.
    ''' </summary>
    ''' <summary>The short code of the voucher's type (JVL, CVL ...).</summary>
    Public ReadOnly Property VoucherTypeAbbrevation() As String
        Get
            ' Worked out on every read from the current VoucherTypeID, so it follows later changes
            ' to the type ID without any caching.
            Return GetVoucherTypeAbbr(Me.VoucherTypeID)
        End Get
    End Property

    Private Overloads Function GetVoucherTypeAbbr(ByVal ID As Integer) As String
        ' Cases are tested in order, and the first match wins. Sales and Receivables share one
        ' case, as do Purchase and Payables, so both types in each pair give the same code. If two
        ' listed views shared a type value, the earlier case would decide.
        Select Case ID
            Case JournalView.VoucherType : Return "JVL"
            Case contrav.VoucherType : Return "CVL"
            Case paymentView.VoucherType : Return "BPL"
            Case receiptView.VoucherType : Return "BRL"
            Case SalesView.VoucherType, Receivables.VoucherType : Return "SPIL"
            Case PurchaseView.VoucherType, Payables.VoucherType : Return "PPIL"
            Case ReceiptNoteView.VoucherType : Return "RCN"
            Case DeliveryNoteView.VoucherType : Return "DCN"
            Case creditnotevoucherView.VoucherType : Return "DEB"
            Case DebitNoteVoucherView.VoucherType : Return "CRD"
            Case payrollView.VoucherType : Return "PAYR"
            Case ExciseManufacturingView.VoucherType : Return "Exc MFG"
            Case OwnInvoiceView.VoucherType : Return "OWN"
            Case InvoiceTaxView.VoucherType : Return "TAX"
            Case TaxGainView.VoucherType : Return "TAXGAIN"
            Case SubOrderInvoiceView.VoucherType : Return "SUBORDERINVOICE"
            Case CapitalAndInventoryView.VoucherType : Return "INVENTORY AND CAPITAL ACCOUNT"
            Case ExciseTraderInvoiceView.VoucherType : Return "TRADERINVOICE"
            Case DeliveryBchlrView.VoucherType : Return "DELIVERYNOTE BACHELOR"
            Case ReceiptBchlrView.VoucherType : Return "RECEIPTNOTE BACHELOR"
            Case ProcessJournalView.VoucherType : Return "PROCESS JOURNAL"
            Case DeliveryInventoryView.VoucherType : Return "DeliveryNOTE INVENTORY"
            Case ReceiptInventoryView.VoucherType : Return "ReceiptNOTE INVENTORY"
            Case DeliveryPrimaryPackView.VoucherType : Return "DELIVERY PRIMARY PACK"
            Case ReceiptSecondaryPackView.VoucherType : Return "RECEIPT SECONDARY PACK"
            Case DeliverySecondaryPackView.VoucherType : Return "DELIVERY SECONDARY PACK"
            Case ReceiptPrimaryPackView.VoucherType : Return "RECEIPT PRIMARY PACK"
            Case DepreciationView.VoucherType : Return "DEPRECIATION"
            Case LoanLicenceView.VoucherType : Return "LOAN LICENCE"
            Case ExerciseRuleGroup.VoucherType : Return "EXERCISERULE"
            Case DeliveryNoteAgstSubLedger.VoucherType : Return "DELIVERYNOTE AGST SUBLEDGER"
            Case ReceiptNoteAgstSubLedgerView.VoucherType : Return "RECEIPTNOTE AGST SUBLEDGER"
            Case CashFlowClassView.VoucherType : Return "CompanyCashFlowClass"
            Case MovementAnalysisView.VoucherType : Return "MovementAnalysis"
            Case GeneralVoucherView.VoucherType : Return "MOM"
            Case BudgetView.VoucherType : Return "BDG"
            Case StandardCostCardView.VoucherType : Return "SCC"
            Case OpeningCostCentreValuesView.VoucherType : Return "OCCV"
            Case ControlledOrderView.VoucherType : Return "CO"
            Case POSTransactionView.VoucherType : Return "POST"
            Case LoanJournalView.VoucherType : Return "LJV"
            Case AgreementManagementView.VoucherType : Return "AMV"
            Case PaymentInvoiceView.VoucherType : Return "PAYI"
            Case OtherVoucherView.VoucherType : Return "OtherV"
            Case SubContractInvoiceView.VoucherType : Return "SCI"
            Case NetworkGroupView.VoucherType : Return "NWM"
            Case StylemasterView.VoucherType : Return "SMAST"
            Case StyleSilhouetteView.VoucherType : Return "SS"
            Case DeclaredGoodsView.VoucherType : Return "DG"
            Case AttendanceLoadManagerView.VoucherType : Return "ALM"
            Case LeadView.VoucherType : Return "LED"
            Case InvoiceOptionalTemplateView.VoucherType : Return "INV TMP"
            Case CallersView.VoucherType : Return "TCM"
            Case AttendanceView.VoucherType : Return "ATT"
            Case TemplateView.VoucherType : Return "TEMP"
            Case PartyJournalView.VoucherType : Return "PJV"
            Case SimpleGeneralJournal.voucherView.VoucherType : Return "SGR"

        End Select
        ' An ID matching no case, including 0 when no listed type equals 0, yields "".
        Return ""
    End Function

    Private Overloads Function GetVoucherTypeAbbr(ByVal Name As String) As String
        Dim mainTaskListVoucherID As Integer


        ' The name is trimmed before matching, so " Journal " matches the same label as "Journal".
        ' A Nothing name makes Trim throw.
        Select Case Name.Trim
            Case JournalView.Label : Return "JVL"
            Case contrav.Label : Return "CVL"
            Case paymentView.Label : Return "BPL"
            Case receiptView.Label : Return "BRL"
            Case Receivables.Label, SalesView.Label : Return "SPIL"
            Case Payables.Label, PurchaseView.Label : Return "PPIL"
            Case ReceiptNoteView.Label : Return "RCN"
            Case DeliveryNoteView.Label : Return "DCN"
            Case creditnotevoucherView.Label : Return "DEB"
            Case DebitNoteVoucherView.Label : Return "CRD"
            Case ExciseManufacturingView.Label : Return "Exc MFG"
            Case OwnInvoiceView.Label : Return "OWN"
            Case InvoiceTaxView.Label : Return "TAX"
            Case TaxGainView.Label : Return "TAXGAIN"
            Case SubOrderInvoiceView.Label : Return "SUBORDERINVOICE"
            Case CapitalAndInventoryView.Label : Return "INVENTORY AND CAPITAL ACCOUNT"
            Case ExciseTraderInvoiceView.Label : Return "TRADERINVOICE"
            Case DeliveryBchlrView.Label : Return "DELIVERYNOTE BACHELOR"
            Case ReceiptBchlrView.Label : Return "RECEIPTNOTE BACHELOR"
            Case DeliveryInventoryView.Label : Return "DeliveryNOTE INVENTORY"
            Case ReceiptInventoryView.Label : Return "ReceiptNOTE INVENTORY"
            Case ReceiptPrimaryPackView.Label : Return "RECEIPT PRIMARY PACK"
            Case DeliveryPrimaryPackView.Label : Return "DELIVERY PRIMARY PACK"
            Case ReceiptSecondaryPackView.Label : Return "RECEIPT SECONDARY PACK"
            Case DeliverySecondaryPackView.Label : Return "DELIVERY SECONDARY PACK"
            Case ReceiptNoteAgstSubLedgerView.Label : Return "RECEIPTNOTE AGST SUBLEDGER"
            Case DeliveryNoteAgstSubLedger.Label : Return "DELIVERYNOTE AGST SUBLEDGER"
            Case CashFlowClassView.Label : Return "CompanyCashFlowClass"
            Case MovementAnalysisView.Label : Return "MovementAnalysis"
            ' The label path returns "Depreciation" and "Loan License" here, while the ID overload
            ' returns "DEPRECIATION" and "LOAN LICENCE". Callers comparing these codes must expect
            ' the spelling of the overload they used.
            Case DepreciationView.Label : Return "Depreciation"
            Case LoanLicenceView.Label : Return "Loan License"
            Case POSTransactionView.Label : Return "POST" ' Change in sequence of this transactions
            Case ProcessJournalView.Label : Return "PROCESS JOURNAL"
            Case OpeningCostCentreValuesView.Label : Return "OCCV"
            Case StandardCostCardView.Label : Return "SCC"
            Case LoanJournalView.Label : Return "LJV"
            Case agreementmgmt_view.Caption : Return "AMV"
            Case PaymentInvoiceView.Label : Return "PAYI"
            Case OtherVoucherView.Label : Return "OtherV"
            Case SubContractInvoiceView.Label : Return "SCI"
            Case NetworkGroupView.Label : Return "NWM"
            Case StylemasterView.Label : Return "SMAST"
            Case StyleSilhouetteView.Label : Return "SS"
            Case DeclaredGoodsView.Label : Return "DG"
            Case AttendanceLoadManagerView.Label : Return "ALM"
            Case LeadView.Label : Return "LED"
            Case InvoiceOptionalTemplateView.Label : Return "INV TMP"
            Case CallersView.Label : Return "TCM"
            Case PartyJournalView.Label : Return "PJV"
            Case SimpleGeneralJournal.voucherView.Label : Return "SGR"
            Case Else
                ' Names not in the list are looked up as transaction classes. Single quotes are
                ' doubled before being placed in the SQL text, so a name like O'Neil Sales becomes
                ' 'O''Neil Sales' and stays one literal.
                eClass.SQL = "SELECT CLAS_ID " & _
                        "FROM CLASS " & _
                        "WHERE CLAS_Type = 'Transaction' " & _
                        "AND CLAS_Name ='" & Name.Trim.Replace("'", "''") & "' " & _
                        "AND CLAS_ClassType = 17"

                eClass.QueryAdapter()
                If eClass.DBTable.Rows.Count > 0 Then
                    ' Only the first matching row is used. With no row, the ID stays 0, and the ID
                    ' overload then gives "" unless some listed type equals 0.
                    mainTaskListVoucherID = eClass.DBTable.Rows(0).Item("CLAS_ID")
                End If
                ' The class ID is passed to the ID overload, so types whose labels are missing
                ' from this list, such as payroll or budget, can still get their codes when the
                ' stored class ID matches the type value.
                Return GetVoucherTypeAbbr(mainTaskListVoucherID)
        End Select
        Return ""
    End Function

    Private Sub AfterPropertyChanged(ByVal sender As Object, ByVal e As ComponentModel.PropertyChangedEventArgs)
        If TypeOf sender Is ICurrency Then

        End If

    End Sub

    Private Function CalculateCommissionAmount() As Decimal

    End Function

    Private Sub CalculateAdditionalDetailsAmount(ByVal BA As BatchAllocation)


    End Sub

    Public Sub CalculateTaxes(ByVal ParentVoucher As InvoiceVoucher)

    End Sub

    Public Sub CalculateTaxes(ByVal ParentVoucher As GeneralVoucher)

    End Sub

    ''' <summary>
    ''' Need An Utility Function if We Pick Wastage
    ''' </summary>
    ''' <param name="wastageDetails"></param>
    ''' <remarks></remarks>
    Private Sub UpdateQuantityInWastageCollections(ByVal wastageDetails As ExciseMfgWastage)

    End Sub

    Private Sub UpdateStockValuation()

    End Sub

    Private Sub UpdateStockValuationDetails(ByVal batchName As String, ByVal godownID As Integer, ByVal stockItemID As Integer)

    End Sub

    Private Sub UpdateExcisePurchaseBalanceQty()

    End Sub

    Private Sub UpdateVouchersCommissionBookedAmount(ByVal dt As DataTable)

    End Sub

    'Used to prepare the SQL for Updating CommissionBooked Amount
    Private Function UpdateVouchersCommissionBookedAmountInSQL(ByVal dt As DataTable) As String
        Return ""
    End Function


    Private Sub UpdateNewRefBill()

    End Sub

    Private Sub UpdateDrCrClosingBalanceForLedger()

    End Sub

    ''' <summary>
    ''' This method is Used To update the Closing Balances of the Ledger on Save
    ''' </summary>
    ''' <param name="LedgerID">Ledger ID of the Ledger which has to be updated</param>
    ''' <param name="IsDeemedPositive">Determines the Cr or Dr side the ledgers closing balance.</param>
    ''' <remarks>New Code </remarks>
    Private Sub UpdateDrCrClosingBalance(ByVal Amt As Decimal, ByVal LedgerID As Integer, ByVal IsDeemedPositive As Boolean)

    End Sub

    Private Sub UpdateVouchersCommissionAmount(ByVal VouchersID As Integer)

    End Sub

    ''' <summary>
    ''' The base voucher has no rule of its own; the voucher classes add theirs.
    ''' </summary>
    Public Overrides Function IsValid() As Boolean Implements IVoucher.IsValid
        ' Save calls this first, and derived classes override it to refuse invalid vouchers. In
        ' the base class every voucher passes.
        Return True
    End Function

    ''' <summary>
    ''' Gives the base entity the same view the View property returns, which may be Nothing.
    ''' </summary>
    Protected Overrides Function GetView() As IBaseView
        Return Me.View
    End Function

    Private Sub SetExciseTraderAndManufacturingDetails(ByVal ID As Integer)
    End Sub

    'Helper Function to read Pending Amount 
    Private Function GetPendingAmount() As Decimal

    End Function

    Private Function GetLastPhyStkSequence(ByVal StockItemID As Integer, ByVal GodownID As Integer, ByVal BatchName As String) As Decimal

    End Function

    Private Function GetOpeningStock(ByVal StockItemID As Integer, ByVal GodownID As Integer, ByVal BatchName As String) As Decimal

    End Function

    Private Function InternalDelete(ByVal bUpdateVoucherNumbers As Boolean) As Boolean
        ' The flag goes to DeleteSQL, whose batch text does not use it.
        Return DeleteSQL(bUpdateVoucherNumbers)
    End Function

    Private Function SaveToVouchers() As Boolean
        ' Runs the GetSQL batch through ClsEventLogger.GetEventDetails and ExecNonQueryTran and
        ' returns the Boolean that call reports. Save turns False into an ApplicationException.
        Return ClsCommon.ExecNonQueryTran(ClsEventLogger.GetEventDetails(Me.GetSQL))
    End Function

    Private Sub SaveExportDetails(ByVal VouchersID As Integer)


    End Sub

    Private Sub SaveExciseRules(ByVal VouchersID As Integer)

    End Sub

    Private Function GenerateSequenceNo() As String
    End Function


#End Region

#Region "Operators"

    Public Overloads Shared Operator =(ByVal V1 As GeneralVoucher, ByVal V2 As Voucher) As Boolean
        ' Compares object identity, not content. Two separately loaded objects with the same ID
        ' compare as unequal. The operators apply only when a GeneralVoucher is on the left and a
        ' Voucher on the right.
        Return Object.ReferenceEquals(V1, V2)
    End Operator

    Public Overloads Shared Operator <>(ByVal V1 As GeneralVoucher, ByVal V2 As Voucher) As Boolean
        Return Not Object.ReferenceEquals(V1, V2)
    End Operator
#End Region

    ''' <summary>
    ''' The save batch of a voucher that has its ID: its Vouchers row updated, its saved lines
    ''' removed and its accounting lines inserted.
    ''' </summary>
    Friend Function GetSQL() As SqlBatch
        ' @p0 is the ID and @p1 the class name stored as EntityType, which GetVoucher later uses
        ' to choose the class to create.
        Dim values As New List(Of Object) From {ID, Me.GetType().Name}
        Dim columns As String = "EntityType = @p1"
        For i As Integer = 0 To HeaderColumns.GetUpperBound(0)
            ' Each placeholder number is the position its value will take in the list. With two
            ' values already in place, VoucherTypesID gets @p2, VoucherClassID @p3, and so on up
            ' to Guid at @p17, sixteen columns in all.
            columns &= ", " & HeaderColumns(i, 0) & " = @p" & values.Count
            ' Reads each value through the Voucher property named in HeaderColumns. Nothing
            ' strings and default dates go into the update unchanged.
            values.Add(GetType(Voucher).GetProperty(HeaderColumns(i, 1)).GetValue(Me, Nothing))
        Next
        ' The header UPDATE comes first, and it needs the row to exist already. That is why Save
        ' inserts a new voucher's row before this batch is built.
        Dim sql As SqlBatch = SqlBatch.Format("UPDATE Vouchers SET " & columns & " WHERE VouchersID = @p0", values.ToArray()) + Environment.NewLine
        ' The saved lines are removed before the new ones are inserted. Putting the delete after
        ' the inserts would remove the lines just written.
        sql += SqlBatch.Format(DeleteLinesSQL, ID) + Environment.NewLine
        ' Iterating through the getter also creates an empty collection when there are no lines,
        ' so aAccountingAllocations is never Nothing on the return line below.
        For Each aa As AccountingAllocation In GetAccountingAllocations()
            ' Every line is made to name this voucher as its parent before its SQL is built,
            ' including a line that was moved in from another voucher.
            aa.ParentVoucher = Me
        Next
        ' After the accounting lines come any item lines from the derived class's
        ' GetStockLinesSQL. The base class adds an empty batch.
        Return sql + aAccountingAllocations.GetSQLString() + GetStockLinesSQL()
    End Function

    ''' <summary>The save batch of the voucher's item lines that belong to no ledger (none here; the stock vouchers add theirs).</summary>
    Protected Overridable Function GetStockLinesSQL() As SqlBatch
        ' Overrides return the SQL for their own item lines. That SQL runs in the same batch,
        ' after the lines have been cleared and the accounting lines inserted.
        Return New SqlBatch
    End Function

    ''' <summary>Reads the voucher's item lines that belong to no ledger (the stock vouchers read theirs).</summary>
    Protected Overridable Sub LoadStockLines(ByVal vouchersID As Integer)
    End Sub

    ''' <summary>
    ''' Deletes the voucher's lines and its Vouchers row in one transaction; True when done.
    ''' </summary>
    Private Function DeleteSQL(ByVal bUpdateVoucherNumbers As Boolean) As Boolean
        ' The child rows go before the Vouchers row they point to. Within DeleteLinesSQL,
        ' BatchSerialNumbers is cleared before BatchAllocations, because its subquery finds the
        ' serial rows through BatchAllocations rows that must still exist when it runs.
        Return ClsCommon.ExecNonQueryTran(ClsEventLogger.GetEventDetails(SqlBatch.Format(DeleteLinesSQL & Environment.NewLine & "DELETE FROM Vouchers WHERE VouchersID = @p0", ID)))
    End Function


    ''' <summary>
    ''' Gets the SQL for Updating the Unregistered Ledgers new Ref BIll
    ''' </summary>
    ''' <remarks></remarks>
    Private Function UpdateNewRefBillInSQL(ByVal VouchersID As Integer) As String
        Return ""
    End Function

    Private Function UpdateExcisePurchaseBalanceQtyInSQL(ByVal VouchersID As Integer) As String
        Return ""
    End Function

    Private Function UpdateStockValuationInSQL(ByVal VoucherTypeID As Integer) As String
        Return ""
    End Function

    Private Function UpdateStockValuationDetailsInSQL(ByVal batchName As String, ByVal godownID As Integer, ByVal stockItemID As Integer) As String
        Return ""
    End Function


    Private Function GetLastPhyStkSequenceInSQL(ByVal StockItemID As Integer, ByVal GodownID As Integer, ByVal BatchName As String) As String
        Return ""
    End Function

    ''' <summary>
    ''' Gets the SQL for Upadating the Closing Balance of the Ledger
    ''' </summary>
    ''' <remarks></remarks>
    Private Function UpdateDrCrClosingBalanceForLedgerInSQL() As String
        Return ""
    End Function

    ''' <summary>
    ''' Gets the SQL for Updating the Closing balance of the Ledger
    ''' </summary>
    ''' <remarks></remarks>

    Private Function UpdateDrCrClosingBalanceInSQL(ByVal Amt As Decimal, ByVal LedgerID As Integer, ByVal IsDeemedPositive As Boolean) As String
        Return ""
    End Function

    Private Function SaveExportDetailsInSQL() As String
        Return ""
    End Function

    Private Function SaveExciseRulesInSQL() As String
        Return ""
    End Function

    Private Function UpdateVouchersCommissionAmountInSQL(ByVal VouchersID As Integer) As String
        Return ""
    End Function

#End Region

#Region "Disposable Members"

    ''' <summary>
    ''' Resets the fields directly, so no PropertyChanged fires. Assigning Nothing to a Boolean,
    ''' number or Date field gives its default: False, 0 or Date.MinValue. Handlers, allocation
    ''' collections, the view and ID are not touched here.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose

        Me._CSTFormIssueType = Nothing
        Me._CSTFormIssueNumber = Nothing
        Me._CSTFormRecvType = Nothing
        Me._CSTFormRecvNumber = Nothing
        Me._NameOnReceipt = Nothing
        Me._IsCompleted = Nothing
        Me._IsDisputed = Nothing
        Me._DisputedNote = Nothing
        Me.strVoucherTypeAbbr = Nothing
        Me._IsItemInvoice = Nothing

        m_Action = Nothing
        Alter_ID = Nothing
        m_Guid = Nothing
        Me.PEffectiveDate = Nothing
        Me.m_IsCancelled = Nothing
        Me.m_IsInvoice = Nothing
        Me.m_IsOptional = Nothing
        Me._IsPostDated = Nothing
        Me._Narration = Nothing
        Me.m_UseForGainLoss = Nothing
        Me.m_UseTrackingNumber = Nothing
        Me.m_VCHType = Nothing
        Me.m_VoucherDate = Nothing
        Me.strVoucherNumber = Nothing
        Me.m_VoucherTypeName = Nothing
        Me.m_EnteredBy = Nothing
        Me.m_ReconcileDate = Nothing
        Me.m_CmpAnnexureNo = Nothing
        Me.m_CmpTypeOfReturn = Nothing
        Me.m_CurrencyOne = Nothing
        Me.m_CurrencyTwo = Nothing
        Me.m_CurrencyOneAmount = Nothing
        Me.m_CurrencyTwoAmount = Nothing
        Me.m_ConversionRatio = Nothing
        Me.m_IsMemorized = Nothing
        Me.m_DocumentName = Nothing
        Me.m_HowOften = Nothing
        Me.m_RemindMe = Nothing
        Me.m_StartDate = Nothing
        Me.m_ForJobCosting = Nothing
        Me.m_IsAudited = Nothing
        Me.monAmount = Nothing
        Me.mForex = Nothing
        Me.mHasForex = Nothing
        Me.mDiffActualQty = Nothing
        Me.mUseForCompound = Nothing
        Me.mFBTFromDate = Nothing
        Me.mFBTPaymentType = Nothing
        Me.mFBTToDate = Nothing
        Me.mFBTLedgerID = Nothing
        Me._ProjectID = Nothing
        Me._EnteredOn = Nothing
        Me._ChequeNumber = Nothing
        Me._Status = Nothing
        Me._ManufacturingOrderNo = Nothing

    End Sub
#End Region
#Region " Manufacturing order voucher "
    ''' <summary>
    ''' The saved voucher with that id as the manufacturing order screen shows it: the header
    ''' fields read from its Vouchers row and its order row (NEWSTOCKITEMORDER: order number as
    ''' ReferenceNo, the item's name, status); a missing or empty text column gives "", the others stay unset.
    ''' </summary>
    Public Sub New(ByVal iVouchersID As Integer)
        ' Reads a saved voucher for the order screen. It fills VoucherID and the order properties,
        ' not ID, so PrimaryKeyID stays 0 on this object and a Save would insert a new row.
        MyBase.New(Nothing, Nothing)
        VoucherID = iVouchersID
        ' The LEFT JOINs keep the voucher even when it has no order row or no stock item. The
        ' order columns then come back NULL, so ReferenceNo becomes "" and Quantity 0.
        Dim t As DataTable = TPLUSPLUS.DB.FillDataSet("SELECT v.*, o.OrderNumber AS ReferenceNo, o.Quantity, o.ProjectID, s.Name AS StockItemName, o.BatchName, o.ProcessTypeID, o.ExpiryDays, o.Status FROM Vouchers v LEFT JOIN NEWSTOCKITEMORDER o ON o.VoucherID = v.VouchersID LEFT JOIN tblStockItem s ON s.ID = o.StockItemID WHERE v.VouchersID = @VouchersID", New Dictionary(Of String, Object) From {{"@VouchersID", iVouchersID}}).Tables(0)
        ' With no such voucher, every property keeps its default and the constructor ends quietly.
        If t.Rows.Count = 0 Then Exit Sub
        ' Only the first row is read. If several order rows join to this voucher, the others are
        ' ignored.
        Dim r As DataRow = t.Rows(0)
        ' Returns Nothing both for a column the query did not produce and for a NULL. This lets
        ' the lines below treat a missing Vouchers column the same way as an empty one.
        Dim v = Function(name As String) As Object
                    If Not t.Columns.Contains(name) OrElse IsDBNull(r(name)) Then Return Nothing
                    Return r(name)
                End Function
        ' Concatenating Nothing with "" gives "". For example, a NULL VoucherNumber becomes "",
        ' and a value of 12 would become "12".
        VoucherNumber = v("VoucherNumber") & ""
        Narration = v("Narration") & ""
        ' Fills VouchersDate, the order screen's date, only when a date is present. VoucherDate,
        ' the header property, is left unset.
        If v("VoucherDate") IsNot Nothing Then VouchersDate = CDate(v("VoucherDate"))
        AttachmentName = v("AttachmentName") & ""
        AttachmentDate = v("AttachmentDate") & ""
        ' CInt and CDec turn Nothing into 0, so a missing or NULL attachment ID, quantity, project
        ' or process type reads as 0 rather than throwing.
        AttachmentId = CInt(v("AttachmentID"))
        ReferenceNo = v("ReferenceNo") & ""
        Quantity = CDec(v("Quantity"))
        PRJid = CInt(v("ProjectID"))
        StockItemName = v("StockItemName") & ""
        BatchName = v("BatchName") & ""
        ProcessTypeId = CInt(v("ProcessTypeID"))
        ExpiryDays = v("ExpiryDays") & ""
        ' A NULL status becomes 0, which is converted to eStatus.
        Status = CInt(v("Status"))
    End Sub

    ''' <summary>The voucher's id (0 or less while new) and date as the order screen keeps them.</summary>
    Public Property VoucherID As Integer
    Public Property VouchersDate As Date
    ''' <summary>Attachment of the voucher: id, file name and date.</summary>
    Public Property AttachmentId As Integer
    Public Property AttachmentName As String
    Public Property AttachmentDate As String
    ''' <summary>Order fields: reference, quantity, project, item made, batch, routing (process type) and expiry.</summary>
    Public Property ReferenceNo As String
    Public Property Quantity As Decimal
    Public Property PRJid As Integer
    Public Property StockItemName As String
    Public Property BatchName As String
    Public Property ProcessTypeId As Integer
    Public Property ExpiryDays As String
    ''' <summary>Screen state: a field of the voucher has had the focus.</summary>
    Public Property GotFocusVal As Boolean

    ''' <summary>An empty table with the columns of a voucher row (Vouchers), to fill for a save.</summary>
    Public Function GetEmptyVoucherDetails() As DataTable
        ' WHERE 1 = 0 returns no rows but all of the table's columns and types, giving a blank
        ' table shaped like a Vouchers row.
        Return TPLUSPLUS.DB.FillDataSet("SELECT * FROM Vouchers WHERE 1 = 0").Tables(0)
    End Function
#End Region
    ''' <summary>The voucher type as the entry screens read it (its first applicable date).</summary>
    Public Property VoucherType As New VoucherTypeInfo
    ''' <summary>The date of the party's bill / the reference date.</summary>
    Public Property BillDate As Date
    ''' <summary>The party's bill / reference number.</summary>
    Public Property BillNo As String
    ''' <summary>True once the voucher is saved and unchanged since.</summary>
    Public Property IsSaved As Boolean

    ''' <summary>
    ''' What closing the voucher's screen does with it: Yes when it is saved, No when it is not (the
    ''' screen then cleans it up). Guess: the screens only test for Cancel (keep the screen open) and
    ''' No; no question is asked here.
    ''' </summary>
    Public ReadOnly Property Saved As System.Windows.Forms.DialogResult
        Get
            ' Depends only on the IsSaved flag: True gives Yes and False gives No. It never
            ' returns Cancel.
            Return If(IsSaved, System.Windows.Forms.DialogResult.Yes, System.Windows.Forms.DialogResult.No)
        End Get
    End Property

    ''' <summary>Drops what an unsaved voucher holds in memory (its lines); nothing is written.</summary>
    Public Overridable Sub Cleanup()
        ' Only the flag is reset here, which makes Saved report No. An override that also drops
        ' lines keeps Saved correct by calling MyBase.Cleanup.
        IsSaved = False
    End Sub
End Class
