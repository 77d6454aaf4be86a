''' <summary>
''' Point-of-sale invoice: an invoice voucher whose customer is free text, not a ledger.
''' </summary>
<Serializable()> _
Public Class POSInvoice
    Inherits InvoiceVoucher
    Implements BELMEVEL.IPOSInvoice

    Private mPOSCustomer As String

    Public Property POSCustomer() As String Implements BELMEVEL.IPOSInvoice.POSCustomer
        Get
            Return mPOSCustomer
        End Get
        Set(ByVal value As String)
            mPOSCustomer = value
        End Set
    End Property
    ''' <summary>The invoice's accounting allocations as the POS screen reads them (the same collection as LIST_ACCOUNTINGALLOCATIONS).</summary>
    Public ReadOnly Property AccountingAllocations() As AccountingAllocations
        Get
            Return TryCast(LIST_ACCOUNTINGALLOCATIONS, AccountingAllocations)
        End Get
    End Property
End Class
