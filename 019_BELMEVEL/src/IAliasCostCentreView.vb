''' <summary>
''' Child view of the IAliasCostCentre rows that belong to one owner entity.
''' </summary>
Public Interface IAliasCostCentreView
    Inherits IBaseChildView
End Interface
