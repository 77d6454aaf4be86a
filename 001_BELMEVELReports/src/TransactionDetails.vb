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

    ''' <summary>Puts the voucher's number, date, narration and amount into dt as Particulars/Value
    ''' rows (the columns are made on the first call).</summary>
    Private Sub GetGeneralDetails(ByVal v As DRADEREL.Voucher, ByVal dt As DataTable)
        If dt.Columns.Count = 0 Then
            dt.Columns.Add("Particulars", GetType(String))
            dt.Columns.Add("Value", GetType(String))
        End If
        dt.Rows.Add("Voucher No", v.VoucherNumber)
        dt.Rows.Add("Date", v.VoucherDate.ToString("dd-MMM-yyyy"))
        dt.Rows.Add("Narration", v.Narration)
        dt.Rows.Add("Amount", FormatNumber(v.Amount, 2))
    End Sub

    ''' <summary>An invoice's or receipt's details: the general ones and the party.</summary>
    Private Sub GetInvoiceDetails(ByVal v As DRADEREL.Voucher, ByVal dt As DataTable)
        GetGeneralDetails(v, dt)
        dt.Rows.Add("Party", v.PartyName)
    End Sub

    ''' <summary>A payment's, expense's or income's details: the general ones and the party ledger.</summary>
    Private Sub GetPaymentDetails(ByVal v As DRADEREL.Voucher, ByVal dt As DataTable)
        GetGeneralDetails(v, dt)
        dt.Rows.Add("Account", v.PartyLedgerName)
    End Sub

End Class
