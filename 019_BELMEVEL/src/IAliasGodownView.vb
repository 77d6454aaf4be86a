''' <summary>
''' Child view of the IAliasGodown rows that belong to one owner entity.
''' </summary>
Public Interface IAliasGodownView
    Inherits IBaseChildView
End Interface
