''' <summary>
''' Child view of the IBudgetGroup rows that belong to one owner entity.
''' </summary>
Public Interface IBudgetGroupView
    Inherits IBaseChildView
End Interface
