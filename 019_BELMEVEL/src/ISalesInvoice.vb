''' <summary>
''' Contract for a sales invoice voucher. It joins the invoice-voucher, CST-details, excise-party
''' and commission contracts it inherits with its own party, pricing, reference and excise fields.
''' Export paperwork sits in a separate ISalesInvoiceExportDetails object, reached through
''' ExportDetails.
''' </summary>
Public Interface ISalesInvoice
    Inherits IInvoiceVoucher
    Inherits ICSTDetails
    Inherits IExcisePartyDetails
    Inherits ICommissionDetails
#Region "Properties"
    Property ClassName() As String
    Property AutoCostLevel() As String
    Property PriceLevel() As String
    Property Reference() As String
    Property PartyName() As String
    ''' <summary>
    ''' Both excise flags are read-only, so the implementation sets them. Callers cannot switch the
    ''' invoice's excise mode through this contract.
    ''' </summary>
    ReadOnly Property UseForExciseTraderInvoice() As Boolean
    ReadOnly Property UseForExciseManufacturing() As Boolean

    Property CommercialInvoiceNo() As String
    Property CommercialInvoiceDate() As Date

    Property ExMfg_LRNo() As String
    Property ExMfg_LRDate() As Date
    Property ExMfg_NotificationNoDate() As String
    Property ExMfg_Rule() As eExciseRule
    Property ExportDetails() As ISalesInvoiceExportDetails
#End Region

#Region "Methods"
    ''' <summary>
    ''' Takes no arguments, unlike ISalesOrder.ValidateData, so it can only check values already set
    ''' on the invoice.
    ''' </summary>
    Sub ValidateData()
    Property VoucherType() As IVoucherType
#End Region
End Interface

''' <summary>
''' Export document fields for a sales invoice, extending IExportDetails. Most are a number string
''' paired with a Date.
''' </summary>
Public Interface ISalesInvoiceExportDetails
    Inherits IExportDetails
    Property ExMfg_ARE1No() As String
    Property ExMfg_ARE1Date() As Date
    Property ExMfg_ARE2No() As String
    Property ExMfg_ARE2Date() As Date
    Property ExMfg_ARE3No() As String
    Property ExMfg_ARE3Date() As Date
    Property ExMfg_ARE2CNo() As String
    Property ExMfg_ARE2CDate() As Date
    Property ExMfg_NotificationNo() As String
    Property ExMfg_NotificationDate() As Date
    Property ExMfg_RebateDisclaimerParty() As String

    Property ExMfg_BLAWBNo() As String
    Property ExMfg_BLAWBDate() As Date
    Property ExMfg_ShipVesselDate() As Date
    Property ExMfg_CT3Date() As Date
    Property ExMfg_CT3No() As String
    Property ExMfg_InsurancePolicyNo() As String
    Property ExMfg_PartyBondDate() As Date
    Property ExMfg_PartyBondNo() As String
End Interface
