''' <summary>
''' Master view over currencies that also creates new ICurrency instances.
''' </summary>
Public Interface ICurrencyView
    Inherits IBaseMasterView

    Function CreateCurrency() As ICurrency

End Interface
