''' <summary>
''' Bindable collection of IStatisticsAccount rows of one voucher or allocation.
''' </summary>
Public Interface IStatisticsAccounts
    Inherits IGenericCollection(Of IStatisticsAccount)
    Function GetXML() As String
End Interface
