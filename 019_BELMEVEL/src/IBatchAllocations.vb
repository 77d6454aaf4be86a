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
    ''' <summary>
    ''' Adds a new, empty batch line under the given code and returns it (the stock journal keys a
    ''' default batch line by a time stamp).
    ''' </summary>
    Overloads Function Add(ByVal code As Double) As IBatchAllocation
End Interface
