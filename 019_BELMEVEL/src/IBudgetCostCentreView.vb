''' <summary>
''' Child view of the IBudgetCostCentre rows that belong to one owner entity.
''' </summary>
Public Interface IBudgetCostCentreView
    Inherits IBaseChildView
End Interface
