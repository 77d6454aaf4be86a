''' <summary>
''' Child view of the IBudgetPeriod rows that belong to one owner entity.
''' </summary>
Public Interface IBudgetPeriodView
    Inherits IBaseChildView
End Interface
