''' <summary>
''' Child view of the ICostCentreClassDetail rows that belong to one owner entity.
''' </summary>
Public Interface ICostCentreClassDetailView
    Inherits IBaseChildView
End Interface
