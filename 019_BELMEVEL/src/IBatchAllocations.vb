''' <summary>
''' Bindable collection of IBatchAllocation rows of one voucher or allocation.
''' </summary>
Public Interface IBatchAllocations
    Inherits IGenericCollection(Of IBatchAllocation)
    Function GetXML() As String
    Function IsValid() As Boolean
    ''' <summary>
    ''' The total quantity of the batch lines.
    ''' </summary>
    Function GetQuantity() As Decimal
End Interface
