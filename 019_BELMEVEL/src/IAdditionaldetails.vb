''' <summary>
''' Typed collection of IAdditionalDetail entries that also reports its total amount and its own
''' validity.
''' </summary>
Public Interface IAdditionalDetails
    Inherits IGenericCollection(Of IAdditionalDetail)

    ReadOnly Property TotalAmount() As Decimal

    Function IsValid() As Boolean
End Interface
