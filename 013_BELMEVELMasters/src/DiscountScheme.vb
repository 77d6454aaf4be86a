''' <summary>
''' Holds one discount entry: its price list, its scheme kind, its item and its quantity.
''' </summary>
Public Class DiscountScheme
    Public PriceListID As Integer
    Public TypeOfScheme As eDiscountScheme
    Public SchemeItemID As Integer
    Public Quantity As Decimal
    Public Sub New()

    End Sub
End Class
