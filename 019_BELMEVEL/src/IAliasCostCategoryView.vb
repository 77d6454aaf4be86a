''' <summary>
''' Child view of the IAliasCostCategory rows that belong to one owner entity.
''' </summary>
Public Interface IAliasCostCategoryView
    Inherits IBaseChildView
End Interface
