''' <summary>
''' The stock item of an inventory allocation as the voucher screens read it: its ID, name,
''' whether it keeps stock and the multiplication factor of its unit.
''' </summary>
<Serializable()> Public Class StockItemInfo
    Public Property ID As Integer
    Public Property Name As String
    ''' <summary>False for a service / non-stock item (no godown or batch needed).</summary>
    Public Property IsInventoryItem As Boolean = True
    ''' <summary>Factor from the entered unit to the base unit (1 for the base unit).</summary>
    Public Property MultiplicationFactor As Decimal = 1D
End Class
