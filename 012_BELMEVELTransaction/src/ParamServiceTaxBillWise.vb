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
