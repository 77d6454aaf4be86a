''' <summary>
''' Child view of the IItemStandardRate rows that belong to one owner entity.
''' </summary>
Public Interface IItemStandardRateView
    Inherits IBaseChildView
End Interface
