Namespace Reports.Collection
    ''' <summary>
    ''' One stock movement of an item: its date, quantity (inward positive, outward negative), rate,
    ''' amount and tracking number. A valuation method may override the rate it is valued at.
    ''' </summary>
    Public Class StockVoucher
        Public StockItemID As Integer
        Public VoucherDate As Date
        Public ActualQty As Decimal
        Public Rate As Decimal
        Public Amount As Decimal
        Public TrackingNumber As String
        Private mOverrideRate As Decimal
        Private mIsOverridden As Boolean

        ''' <summary>
        ''' Values the movement at rate from now on.
        ''' </summary>
        Public Sub SetOverridePrerate(ByVal rate As Decimal)
            mOverrideRate = rate
            mIsOverridden = True
        End Sub

        Public ReadOnly Property IsOverridden() As Boolean
            Get
                Return mIsOverridden
            End Get
        End Property

        Public ReadOnly Property OverrideRate() As Decimal
            Get
                Return mOverrideRate
            End Get
        End Property
    End Class
End Namespace
