''' <summary>
''' Bindable collection of ITaxBillAllocation rows of one voucher or allocation.
''' </summary>
Public Interface ITaxBillAllocations
    Inherits IGenericCollection(Of ITaxBillAllocation)
    Function GetXML() As String
End Interface
