''' <summary>
''' Bindable collection of ITDSDeduction rows of one voucher or allocation.
''' </summary>
Public Interface ITDSDeductions
    Inherits IGenericCollection(Of ITDSDeduction)
    Function GetXML() As String
End Interface
