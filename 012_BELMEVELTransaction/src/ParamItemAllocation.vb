''' <summary>
''' Holds item-allocation inputs as public fields plus three Decimal properties. None of them are
''' checked or computed, so every value is exactly what the caller assigned, or its type default.
''' </summary>
Public Class ParamItemAllocation
    Public LedgerIDforTrackingNo As Integer
    Public DisplayAddCost As Boolean
    Public GodownID As String
    Public IsStkJrnl As Boolean
    Public IsMfgJrnl As Boolean
    Public mLedgerId As Integer
    ''' <summary>
    ''' The quantity is held as text here, unlike the billed and actual quantities below, which are
    ''' Decimal.
    ''' </summary>
    Public Qty As String
    Public IsAutoFill As Boolean
    Public Voucher As DRADEREL.Voucher
    Public IA As DRADEREL.InventoryAllocation
    Dim mlblBilledQuantityValue As Decimal
    ''' <summary>
    ''' These three properties only wrap private fields with no checks, so they behave like the
    ''' public fields around them and start at 0.
    ''' </summary>
    Public Property lblBilledQuantityValue() As Decimal
        Get
            Return mlblBilledQuantityValue
        End Get
        Set(ByVal value As Decimal)
            mlblBilledQuantityValue = value
        End Set
    End Property
    Dim mlblActualQuantityValue As Decimal
    Public Property lblActualQuantityValue() As Decimal
        Get
            Return mlblActualQuantityValue
        End Get
        Set(ByVal value As Decimal)
            mlblActualQuantityValue = value
        End Set
    End Property
    Dim mlblAmountValue As Decimal
    Public Property lblAmountValue() As Decimal
        Get
            Return mlblAmountValue
        End Get
        Set(ByVal value As Decimal)
            mlblAmountValue = value
        End Set
    End Property

    Public IsUsedForItemKit As Boolean
    Public ProjectID As Integer
    Public AllowModificationsOfRate As Boolean
    Public UserAbbr As String
    Public vtDetails As VoucherTypeDetails
    Public HasCostCenter As Boolean
End Class
