Imports DRADEREL
''' <summary>
''' Inputs for bill-wise service tax. The numeric fields start at zero and the flags start at False.
''' </summary>
Public Class ParamServiceTaxBillWise

    Public DrCr As String
    Public CategoryId As Integer
    Public IsCreditLimit As Boolean
    Public CreditAdjustmentAmt As Decimal
    Public IsJournal As Boolean
    Public IsCompanyServiceCategory As Boolean
    Public IsFromTDS As Boolean

    Public voucher As DRADEREL.GeneralVoucher
    Public AA As DRADEREL.AccountingAllocation

    Public VoucherID As Integer
    Public TaxLedgerID As Integer
    Public PartyName As String
    Public VouchDate As Date
    ''' <summary>"Dr" or "Cr": the side of the party.</summary>
    Public DrCrType As String
    Public IsDr As Boolean
    ''' <summary>True: the tax amount goes to the debit side of the bill, else to the credit side.</summary>
    Public IsDrAmount As Boolean
    ''' <summary>True once a cancel order has run: the whole TotalTaxAmount is allocated again.</summary>
    Public IsCancelOrderExecuted As Boolean
    Public TotalTaxAmount As Decimal
    Public BalanceTaxAmount As Decimal
    ''' <summary>
    ''' The caller's query of the pending bills of a tax ledger (ledger ID, grid row, voucher date,
    ''' debit side).
    ''' </summary>
    Public BillPendingDatatable As Func(Of Integer, Integer, Date, Boolean, DataTable)

    Private mlblTotalValue As Decimal
    ''' <summary>
    ''' Plain wrapper over mlblTotalValue, zero until assigned.
    ''' </summary>
    Public Property lblTotalValue() As Decimal
        Get
            Return mlblTotalValue
        End Get
        Set(ByVal value As Decimal)
            mlblTotalValue = value
        End Set
    End Property

End Class
