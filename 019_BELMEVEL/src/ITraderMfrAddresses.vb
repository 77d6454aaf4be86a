''' <summary>
''' Bindable collection of ITraderMfgrAddress rows of one voucher or allocation.
''' </summary>
Public Interface ITraderMfrAddresses
    Inherits IGenericCollection(Of ITraderMfgrAddress)
    Function GetXML() As String
End Interface
