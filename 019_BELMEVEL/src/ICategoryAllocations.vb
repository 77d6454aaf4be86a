''' <summary>
''' Bindable collection of ICategoryAllocation rows of one voucher or allocation.
''' </summary>
Public Interface ICategoryAllocations
    Inherits IGenericCollection(Of ICategoryAllocation)
    Function GetXML() As String
    Function IsValid() As Boolean
End Interface
