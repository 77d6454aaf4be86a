''' <summary>
''' Commission journal: a general voucher that also carries the commission booked (and its
''' foreign-currency amount).
''' </summary>
<Serializable()> _
Public Class CommissionJournal
    Inherits GeneralVoucher
    Implements BELMEVEL.ICommissionJournal

    Private mCommissionBookedAmount As Decimal
    Private mCommissionBookedForexAmount As Decimal

    Public Property CommissionBookedAmount() As Decimal Implements BELMEVEL.ICommissionJournal.CommissionBookedAmount
        Get
            Return mCommissionBookedAmount
        End Get
        Set(ByVal value As Decimal)
            mCommissionBookedAmount = value
        End Set
    End Property

    Public Property CommissionBookedForexAmount() As Decimal Implements BELMEVEL.ICommissionJournal.CommissionBookedForexAmount
        Get
            Return mCommissionBookedForexAmount
        End Get
        Set(ByVal value As Decimal)
            mCommissionBookedForexAmount = value
        End Set
    End Property
    ''' <summary>The journal's extended part: the sales vouchers commission is booked on.</summary>
    Public ReadOnly Property Extended() As CommissionJournal
        Get
            Return Me
        End Get
    End Property
    Public ReadOnly Property CommissionSalesVouchersAllocations() As New CommissionSalesVouchersAllocations
End Class
