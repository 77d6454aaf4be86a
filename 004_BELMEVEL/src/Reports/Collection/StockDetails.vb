Namespace Reports.Collection
    ''' <summary>
    ''' Closing stock of an item or a selection: quantity, value and the rate consumption is
    ''' valued at.
    ''' </summary>
    Public Class StockDetails
        Public ClosingQuantity As Decimal
        Public ClosingValue As Decimal
        Public ConsumptionRate As Decimal

        Public Sub New()
        End Sub

        Public Sub New(ByVal quantity As Decimal, ByVal amount As Decimal, ByVal rate As Decimal)
            ClosingQuantity = quantity
            ClosingValue = amount
            ConsumptionRate = rate
        End Sub
    End Class
End Namespace
