''' <summary>
''' Declares the discount scheme kinds and the price list types; their members are numbered from
''' zero.
''' </summary>
Public Enum eDiscountScheme
    FreeQuantity
    RateOfDiscount
End Enum

Public Enum ePriceListType
    AsFlatRate
    AsPercent
    AsFixedValue
End Enum
