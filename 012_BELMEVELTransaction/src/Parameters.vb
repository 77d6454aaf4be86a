' Two plain parameter holders with public fields and no behaviour. One carries voucher
' identifiers, a voucher and an accounting allocation. The other carries a ledger flag, an
' override flag, a bill allocation and a voucher.
Option Strict On
Option Explicit On
Imports BELMEVEL.DAL
Imports BELMEVEL.DAL.Transaction
Imports BELMEVEL.Global
Imports DRADEREL
Imports BELMEVEL.DAL.DACommon
Public Class ParamInterestDetails
    Public VoucherID As Integer
    Public VID As String
    Private mLabelValue As String
    ''' <summary>
    ''' Stores and returns the private backing field unchanged, with no validation.
    ''' </summary>
    Public Property LabelValue() As String
        Get
            Return mLabelValue
        End Get
        Set(value As String)
            mLabelValue = value
        End Set
    End Property
    Public Voucher As GeneralVoucher
    Public AA As AccountingAllocation
End Class

Public Class ParamInterestForBillWiseBreakup
    ''' <summary>
    ''' Pass 1 if Interest Society else pass -1 if CCIT else 0
    ''' </summary>
    Public iLedgerID As Integer
    Public bIsOverrideAdvanceInterest As Boolean
    Public BA As BillAllocation
    Public voucher As Voucher
End Class
