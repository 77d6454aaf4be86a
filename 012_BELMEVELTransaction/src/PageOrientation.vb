''' <summary>How a voucher page is printed.</summary>
Public Enum PageOrientation
    Portrait
    Landscape
End Enum
