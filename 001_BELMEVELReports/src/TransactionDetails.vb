Imports DRADEREL

<Serializable()> Public Class TransactionDetails

    Private VouchersID As Integer
    Private Voucher As DRADEREL.Voucher
    Public Sub New(ByVal ID As Integer)
        MyBase.New()
        Me.VouchersID = ID
        Voucher = DRADEREL.Voucher.GetVoucher(ID)
    End Sub
    Public Function GetTransactionDetails() As DataTable
        'create header, create a datatable
        Dim dt As New DataTable

        'based on the vouchers type fill the appropriate table
        Select Case Voucher.VoucherTypeID
            Case ClauseType.Contra, ClauseType.Sales_Delivery_Note, ClauseType.Sales_Debit_Note, ClauseType.Purchase_Delivery_Note
                GetGeneralDetails(Voucher, dt)
            Case ClauseType.Sales_Invoice, ClauseType.Sales_Receipt, ClauseType.Purchase_Invoice, ClauseType.Purchase_Receipt
                GetInvoiceDetails(Voucher, dt)
            Case ClauseType.Payment, ClauseType.Expenses, ClauseType.Income
                GetPaymentDetails(Voucher, dt)

        End Select
        Return dt

    End Function

End Class
