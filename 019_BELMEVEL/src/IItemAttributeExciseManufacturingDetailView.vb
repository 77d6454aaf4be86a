''' <summary>
''' Child view of the IItemAttributeExciseManufacturingDetail rows that belong to one owner entity.
''' </summary>
Public Interface IItemAttributeExciseManufacturingDetailView
    Inherits IBaseChildView
End Interface
