''' <summary>
''' Child view of the IStockItemSubstitute rows that belong to one owner entity.
''' </summary>
Public Interface IStockItemSubstituteView
    Inherits IBaseChildView
End Interface
