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
End Class
