''' <summary>
''' Bindable collection of IExciseAllocation rows of one voucher or allocation.
''' </summary>
Public Interface IExciseAllocations
    Inherits IGenericCollection(Of IExciseAllocation)
    Function GetXML() As String
    Function IsValid() As Boolean
    ReadOnly Property TotalExciseQuantity() As Decimal
End Interface
