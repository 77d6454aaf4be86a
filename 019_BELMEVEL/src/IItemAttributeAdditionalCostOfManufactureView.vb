''' <summary>
''' Child view of the IItemAttributeAdditionalCostOfManufacture rows that belong to one owner entity.
''' </summary>
Public Interface IItemAttributeAdditionalCostOfManufactureView
    Inherits IBaseChildView
End Interface
