''' <summary>
''' Bindable collection of IStatisticsVoucherType rows of one voucher or allocation.
''' </summary>
Public Interface IStatisticsVoucherTypes
    Inherits IGenericCollection(Of IStatisticsVoucherType)
    Function GetXML() As String
End Interface
