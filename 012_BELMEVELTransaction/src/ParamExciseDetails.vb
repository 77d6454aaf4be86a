''' <summary>
''' Carries an inventory allocation together with its invoice voucher as one parameter.
''' </summary>
Public Class ParamExciseDetails
    Public IA As DRADEREL.InventoryAllocation
    Public Invoice As DRADEREL.InvoiceVoucher
    ''' <summary>Default mode: the dialog fills default duties; DefaultExciseLedgerId is the duty ledger used.</summary>
    Public isDefault As Boolean
    Public DefaultExciseLedgerId As Integer
    ''' <summary>Total of the LR (lorry receipt) lines and the tax collections the dialog resets.</summary>
    Public mlrTotal As Decimal
    Public LstLR As Object
    Public SST As Object
    Public CST As Object
    Public WCT As Object
    Public POR As Object
    Public CSTAXEXM As Object
    Public EntryTax As Object
    Public MunicipleTax As Object
    Public CustomDuty As Object
    Public ExciseDuty As Object
    Public ServiceTax As Object
    Public SalesTaxExempted As Object
    ''' <summary>Guess: the calling voucher screen; builds the stock item excise table (GetExciseDetailsforStockItemDatatable).</summary>
    Public mTransaction As Object
    ''' <summary>Price list, stock item, account group, voucher type and transactions of the calling voucher.</summary>
    Public PropPriceList As Object
    Public PropStockItem As Object
    Public PropAccGroup As Object
    Public PropVoucherType As Object
    Public PropTransactions As Object
End Class
