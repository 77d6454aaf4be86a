''' <summary>
''' A purchase invoice voucher that also takes on CST details and excise party details. It adds
''' class, auto cost level, reference and party name, plus excise trading and excise manufacturing
''' settings whose Use flags are read-only.
''' </summary>
Public Interface IPurchaseInvoice
    Inherits IInvoiceVoucher, ICSTDetails, IExcisePartyDetails

#Region "Properties"
    Property ClassName() As String
    Property AutoCostLevel() As String
    Property Reference() As String
    Property PartyName() As String


#End Region

#Region "ExciseTrading"
    Property NatureOfPurchase() As eNatureOfPurchase

    ReadOnly Property UseForExciseTraderInvoice() As Boolean

#End Region

#Region "ExciseMfg"
    Property ExMfg_Rule() As eExciseRule

    Property ExciseRules() As IPurchaseInvoiceExciseRules


    ReadOnly Property UseForExciseManufacturing() As Boolean

#End Region

End Interface
