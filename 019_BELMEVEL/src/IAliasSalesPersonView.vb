''' <summary>
''' Child view of the IAliasSalesPerson rows that belong to one owner entity.
''' </summary>
Public Interface IAliasSalesPersonView
    Inherits IBaseChildView
End Interface
