''' <summary>
''' Bindable collection of ICostCentreAllocation rows of one voucher or allocation.
''' </summary>
Public Interface ICostCentreAllocations
    Inherits IGenericCollection(Of ICostCentreAllocation)
    Function GetXML() As String
    Function IsValid() As Boolean
    ReadOnly Property TotalAmount() As Decimal
End Interface
