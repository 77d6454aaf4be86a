''' <summary>
''' Bindable collection of IExciseDutyAllocation rows of one voucher or allocation.
''' </summary>
Public Interface IExciseDutyAllocations
    Inherits IGenericCollection(Of IExciseDutyAllocation)
    Function GetXML() As String
    Function IsValid() As Boolean
End Interface
