''' <summary>
''' Child view of the IAdditionalCostOfManufacture rows that belong to one owner entity.
''' </summary>
Public Interface IAdditionalCostOfManufactureView
    Inherits IBaseChildView
End Interface
