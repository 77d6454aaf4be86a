''' <summary>
''' Child view of the IItemAttributeTraderExciseDetail rows that belong to one owner entity.
''' </summary>
Public Interface IItemAttributeTraderExciseDetailView
    Inherits IBaseChildView
End Interface
