''' <summary>The VAT class of a voucher type: Standard rated, or not.</summary>
Public Enum eVATClass
    None = 0
    Standard = 1
End Enum
