''' <summary>
''' Plain data contract for a named amount with its percentage, rate and an integer duty type.
''' </summary>
Public Interface IAdditionalDetail

    Property Amount() As Decimal
    Property Name() As String
    Property Percentage() As Decimal
    Property Rate() As Decimal
    Property TypeOfDuty() As Integer

End Interface
