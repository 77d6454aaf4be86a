''' <summary>
''' Sets the label count per item: fixed, or one per unit in stock, received or ordered.
''' </summary>
Friend Enum eNoOfLabelsPerItem
    FixedQuantity
    OnePerItemInStock
    OnePerItemReceived
    OnePerItemOrdered
End Enum
