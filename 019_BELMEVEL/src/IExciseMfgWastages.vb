''' <summary>
''' Bindable collection of IExciseMfgWastage rows of one voucher or allocation.
''' </summary>
Public Interface IExciseMfgWastages
    Inherits IGenericCollection(Of IExciseMfgWastage)
End Interface
