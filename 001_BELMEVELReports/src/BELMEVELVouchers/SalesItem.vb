Namespace BELMEVELVouchers
    ''' <summary>The stock item and quantity of one Sales line.</summary>
    <Serializable()> Public Class SalesItem
        Public Property Stockitemid As Integer
        Public Property Qty As Double
    End Class
End Namespace
