''' <summary>
''' Child view of the IAliasAccountGroup rows that belong to one owner entity.
''' </summary>
Public Interface IAliasAccountGroupView
    Inherits IBaseChildView
End Interface
