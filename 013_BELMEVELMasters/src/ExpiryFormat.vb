''' <summary>
''' How a stock item's expiry date is written (month name or number and two-digit year), or not at all.
''' </summary>
Public Enum ExpiryFormat
    MMMYY
    MMYY
    NONE
End Enum
