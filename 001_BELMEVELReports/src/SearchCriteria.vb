' Carries voucher search filters as public fields with no logic of its own; DateRange and
' LedgerAmount hold StoreDoubleValue, and the other criteria hold StoreSingleValue or plain
' strings.
#Region "SearchCriteria"
<System.Serializable()> _
Public Class SearchCriteria

    Public Condition As String
    Public TrackingNumber As String
    Public VoucherType As StoreSingleValue
    Public BillName As StoreSingleValue
    Public BatchName As StoreSingleValue
    Public VoucherNo As StoreSingleValue
    Public DateRange As StoreDoubleValue
    Public Narration As StoreSingleValue
    Public LedgerAmount As StoreDoubleValue
    Public Ledgers As StoreSingleValue
    Public StockItem As StoreSingleValue
    Public ActualQty As StoreSingleValue
    Public BilledQty As StoreSingleValue
    Public StockRate As StoreSingleValue
    Public Reference As StoreSingleValue
    Public CostCategory As StoreSingleValue
    ''' <summary>
    ''' Held as a String rather than a Boolean, so any text is accepted here.
    ''' </summary>
    Public IsInvoice As String
    Public CostCentre As StoreSingleValue
    Public GodownName As StoreSingleValue

End Class
#End Region
