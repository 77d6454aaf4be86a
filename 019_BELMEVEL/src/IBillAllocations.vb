''' <summary>
''' Bindable collection of IBillAllocation rows of one voucher or allocation.
''' </summary>
Public Interface IBillAllocations
    Inherits IGenericCollection(Of IBillAllocation)
    Function GetXML() As String
    Function IsValid() As Boolean
End Interface
