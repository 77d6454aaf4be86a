''' <summary>
''' Bindable collection of IBatchAllocation rows of one voucher or allocation.
''' </summary>
Public Interface IBatchAllocations
    Inherits IGenericCollection(Of IBatchAllocation)
    Function GetXML() As String
    Function IsValid() As Boolean
End Interface
