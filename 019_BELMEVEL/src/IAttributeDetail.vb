''' <summary>
''' Pairs a dictionary of attribute names and values with a quantity and a RateOfMRP figure.
''' </summary>
Public Interface IAttributeDetail

    Property Attributes() As System.Collections.Generic.Dictionary(Of String, String)
    Property Quantity() As Decimal
    Property RateOfMRP() As Decimal
End Interface
