''' <summary>
''' An amount and quantity assigned to one cost centre, given by name or by object.
''' </summary>
Public Interface ICostCentreAllocation
    Property Amount() As Decimal
    Property Name() As String
    Property Quantity() As Decimal
    Property CostCentreAccount() As ICostCentre

End Interface
